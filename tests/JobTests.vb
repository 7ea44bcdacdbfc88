''' <summary>
''' Each job started from SolvivikScan, through frmCheck or frmIP and back, against the stand-in
''' database that stubs/setup fills.
''' </summary>
Public Class JobTests

    Private main As SolvivikScan

    Public Sub New()
        ' A fresh default instance, the one frmCheck reaches through My.Forms.
        GarleVo.My.MyProject.Forms.SolvivikScan = Nothing
        main = GarleVo.My.MyProject.Forms.SolvivikScan
        main.Show()
    End Sub

    ' Runs start and hands each dialog that opens meanwhile, in turn, to the next of onShown;
    ' a dialog still open after its action is closed, so that nothing modal hangs the test. Each
    ' dialog gets a timer of its own, since a timer does not tick again inside its own Tick.
    Private Shared Sub WhileOpen(start As Action, ParamArray onShown() As Action(Of Form))
        Dim timers As New List(Of Timer), open As New List(Of Form), shown As Integer = 0, failure As Exception = Nothing
        Dim watch As Action = Sub()
                                  If timers.Count = onShown.Length Then Return
                                  Dim t As New Timer With {.Interval = 50}
                                  Dim action = onShown(timers.Count)
                                  timers.Add(t)
                                  AddHandler t.Tick, Sub()
                                                         Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso Not open.Contains(x) AndAlso Not TypeOf x Is SolvivikScan)
                                                         If f Is Nothing Then Return
                                                         t.Stop()
                                                         open.Add(f)
                                                         shown += 1
                                                         watch()
                                                         Try
                                                             action(f)
                                                         Catch ex As Exception
                                                             failure = If(failure, ex)
                                                         End Try
                                                         If f.Visible Then f.Close()
                                                         open.Remove(f)
                                                     End Sub
                                  t.Start()
                              End Sub
        watch()
        Try
            start()
        Finally
            timers.ForEach(Sub(t) t.Stop())
        End Try
        ' An assertion that failed inside a dialog is thrown here, once the dialog has closed.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Equal(onShown.Length, shown)
    End Sub

    ' Calls a method that is not public: a control's On method, as the keyboard or mouse would
    ' raise its event, or a form's own handler.
    Private Shared Sub Raise(target As Object, method As String, ParamArray args() As Object)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
    End Sub

    Private Shared Sub PressEnter(box As Control)
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub DoubleClickRow(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        Raise(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, row))
    End Sub

    ' Looks up by the given box and runs action on the open frmCheck.
    Private Sub Lookup(box As TextBox, text As String, action As Action(Of frmCheck), ParamArray more() As Action(Of Form))
        box.Text = text
        WhileOpen(Sub() PressEnter(box), New Action(Of Form)() {Sub(f) action(CType(f, frmCheck))}.Concat(more).ToArray())
    End Sub

    Private Shared Function Cells(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) c.Value.ToString).ToArray()
    End Function

    ' Which of picScan, picSave, picOpen, picDeletePdf, picDeletePage are enabled.
    Private Function Pictures() As Boolean()
        Return {main.picScan.Enabled, main.picSave.Enabled, main.picOpen.Enabled, main.picDeletePdf.Enabled, main.picDeletePage.Enabled}
    End Function

    Private Sub AssertPatient(chartNo As String, personalId As String, name As String)
        Assert.Equal({chartNo, personalId, name}, {main.txtChartNo.Text, main.txtPersonalId.Text, main.txtName.Text})
        Assert.False(main.txtChartNo.Enabled OrElse main.txtPersonalId.Enabled OrElse main.txtName.Enabled)
    End Sub

    <Fact>
    Public Sub LookupByChartNumberFillsBothGrids()
        Lookup(main.txtChartNo, "C1001", Sub(f)
                                             Assert.Equal({"880101", "C1001", "김민수"}, Cells(f.DataGridView1))
                                             Assert.Equal({"C1001", "880101", "김민수"}, Cells(f.DataGridView2))
                                             Assert.Equal("C1001", f.TextBox1.Text)
                                         End Sub)
    End Sub

    <Fact>
    Public Sub LookupByRegistrationNumberFindsMappingWithoutChart()
        Lookup(main.txtPersonalId, "920202", Sub(f)
                                                 Assert.Equal({"920202", "C1002", "이서연"}, Cells(f.DataGridView1))
                                                 Assert.Empty(Cells(f.DataGridView2))
                                             End Sub)
    End Sub

    <Fact>
    Public Sub LookupByNameWithApostrophe()
        Lookup(main.txtName, "O'Brien", Sub(f)
                                            Assert.Equal({"750505", "C1003", "O'Brien"}, Cells(f.DataGridView1))
                                            Assert.Equal({"C1003", "750505", "O'Brien"}, Cells(f.DataGridView2))
                                        End Sub)
    End Sub

    <Fact>
    Public Sub UpperRowWithChartEnablesOnlyOpen()
        Lookup(main.txtChartNo, "C1001", Sub(f) DoubleClickRow(f.DataGridView1, 0))
        AssertPatient("C1001", "880101", "김민수")
        Assert.Equal({False, False, True, False, False}, Pictures())
    End Sub

    <Fact>
    Public Sub LowerRowWithChartEnablesOnlyOpen()
        Lookup(main.txtName, "O'Brien", Sub(f) DoubleClickRow(f.DataGridView2, 0))
        AssertPatient("C1003", "750505", "O'Brien")
        Assert.Equal({False, False, True, False, False}, Pictures())
    End Sub

    <Fact>
    Public Sub HeaderDoubleClickOnEmptyGridPicksNothing()
        ' Windows raises CellDoubleClick with row -1 when a column header is double-clicked. Mono
        ' raises nothing there, so the handlers are called as that event would call them.
        Dim header = New DataGridViewCellEventArgs(0, -1)
        Lookup(main.txtChartNo, "C9999", Sub(f) Raise(f, "DataGridView1_CellDoubleClick", f.DataGridView1, header))
        Lookup(main.txtPersonalId, "920202", Sub(f) Raise(f, "DataGridView2_CellDoubleClick", f.DataGridView2, header))
        Assert.True(main.txtChartNo.Enabled AndAlso main.txtPersonalId.Enabled AndAlso main.txtName.Enabled)
    End Sub

    <Fact>
    Public Sub ManualEntryWithoutChartEnablesAllButOpen()
        Lookup(main.txtPersonalId, "920202", Sub(f) f.Button1.PerformClick())
        AssertPatient("", "920202", "")
        Assert.Equal({True, True, False, True, True}, Pictures())
    End Sub

    <Fact>
    Public Sub ManualEntryWithoutRegistrationNumberWarnsAndKeepsPictures()
        main.picOpen.Enabled = False
        Lookup(main.txtChartNo, "C1002", Sub(f) f.Button1.PerformClick(), Sub(msgBox) msgBox.Close())
        AssertPatient("C1002", "", "")
        Assert.Equal({True, True, False, True, True}, Pictures())
    End Sub

    <Fact>
    Public Sub ServerAddressFromFrmIPIsUsedByTheNextLookup()
        Dim settings = GarleVo.My.MySettings.Default
        Dim saved = settings.strNewPath
        Dim setAddress = Sub(address As String)
                             WhileOpen(Sub() main.btnIP.PerformClick(), Sub(f)
                                                                            CType(f, frmIP).txtIP.Text = address
                                                                            PressEnter(CType(f, frmIP).txtIP)
                                                                        End Sub)
                         End Sub
        Try
            setAddress(" 127.0.0.1 ")
            Assert.Equal("127.0.0.1", settings.strNewPath)
            Lookup(main.txtChartNo, "C1001", Sub(f) Assert.Equal(1, f.DataGridView2.Rows.Count))
            ' Nothing listens on 127.0.0.2, so the next connection must fail.
            setAddress("127.0.0.2")
            Assert.ThrowsAny(Of Exception)(Function() New CDB(strPath))
        Finally
            settings.strNewPath = saved
        End Try
    End Sub

End Class
