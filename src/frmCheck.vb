' Patient lookup dialog that searches two databases for the value currently typed in one of
' SolvivikScan's fields and hands the chosen patient back to that form. Load reads EnterNum to
' pick the search field, then fills DataGridView1 from _PNMapData on the strPathNix database and
' DataGridView2 from chart on the strPath database, using that same value. Double-clicking a row
' in either grid, or clicking Button1, copies chart number, personal id and name into
' SolvivikScan, locks those three boxes, runs CheckChart and closes. CheckChart then sets
' SolvivikScan's picture buttons from whether chart already holds that personal id. EnterNum must
' be set before this form loads.
Imports System.Data.OleDb
Public Class frmCheck

    Private Sub frmCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' FullRowSelect makes a double-click select the whole row, which the double-click handlers
        ' read through SelectedRows.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' EnterNum 0 searches by chart number, 1 by personal id and 2 by name; any other value
        ' leaves both grids unbound and the text boxes empty.
        If EnterNum = 0 Then
            TextBox1.Text = SolvivikScan.txtChartNo.Text
            Dim cdbNix As New CDB(strPathNix)
            Dim dt1 As DataTable
            ' Single quotes are doubled so that ab'c becomes ab''c inside the SQL literal. The
            ' match is exact, with no wildcard.
            dt1 = cdbNix.GetDataTable("select * from _PNMapData where NewChtNo = '" & SolvivikScan.txtChartNo.Text.Replace("'", "''") & "'")
            DataGridView1.DataSource = dt1
            ' DisplayIndex changes only the on-screen order. Columns(n) below and Cells(n) in the
            ' handlers still use the column order the query returned.
            DataGridView1.Columns("NewChtNo").DisplayIndex = 0
            DataGridView1.Columns("OldChtNo").DisplayIndex = 1
            DataGridView1.Columns("PatientNm").DisplayIndex = 2

            DataGridView1.Columns(0).HeaderText = "주민등록번호"
            DataGridView1.Columns(1).HeaderText = "차트번호"
            DataGridView1.Columns(2).HeaderText = "이름"

            DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
            DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray


            ' This connection is closed before the second database is opened, so the two
            ' connections are never held at once.
            cdbNix.close()

            Dim cdb As New CDB(strPath)
            Dim dt As DataTable
            ' The chart query returns only three columns, so positions 0, 1 and 2 are ptId,
            ' personId and ptName.
            dt = cdb.GetDataTable("select ptId, personId, ptName from chart where ptId = '" & SolvivikScan.txtChartNo.Text.Replace("'", "''") & "'")
            DataGridView2.DataSource = dt
            DataGridView2.Columns("ptId").DisplayIndex = 0
            DataGridView2.Columns("personId").DisplayIndex = 1
            DataGridView2.Columns("ptName").DisplayIndex = 2

            DataGridView2.Columns(0).HeaderText = "차트번호"
            DataGridView2.Columns(1).HeaderText = "주민등록번호"
            DataGridView2.Columns(2).HeaderText = "이름"

            DataGridView2.RowsDefaultCellStyle.BackColor = Color.White
            DataGridView2.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray


            cdb.close()

        ElseIf EnterNum = 1 Then
            TextBox2.Text = SolvivikScan.txtPersonalId.Text
            Dim cdbNix As New CDB(strPathNix)
            Dim dt1 As DataTable
            ' In this branch the personal id text is matched against OldChtNo in the mapping
            ' table, but against personId in chart.
            dt1 = cdbNix.GetDataTable("select * from _PNMapData where OldChtNo = '" & SolvivikScan.txtPersonalId.Text.Replace("'", "''") & "'")
            DataGridView1.DataSource = dt1
            DataGridView1.Columns("NewChtNo").DisplayIndex = 0
            DataGridView1.Columns("OldChtNo").DisplayIndex = 1
            DataGridView1.Columns("PatientNm").DisplayIndex = 2

            DataGridView1.Columns(0).HeaderText = "주민등록번호"
            DataGridView1.Columns(1).HeaderText = "차트번호"
            DataGridView1.Columns(2).HeaderText = "이름"

            DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
            DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

            cdbNix.close()

            Dim cdb As New CDB(strPath)
            Dim dt As DataTable
            dt = cdb.GetDataTable("select ptId, personId, ptName from chart where personId = '" & SolvivikScan.txtPersonalId.Text.Replace("'", "''") & "'")
            DataGridView2.DataSource = dt
            DataGridView2.Columns("ptId").DisplayIndex = 0
            DataGridView2.Columns("personId").DisplayIndex = 1
            DataGridView2.Columns("ptName").DisplayIndex = 2

            DataGridView2.Columns(0).HeaderText = "차트번호"
            DataGridView2.Columns(1).HeaderText = "주민등록번호"
            DataGridView2.Columns(2).HeaderText = "이름"

            DataGridView2.RowsDefaultCellStyle.BackColor = Color.White
            DataGridView2.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

            cdb.close()

        ElseIf EnterNum = 2 Then
            TextBox3.Text = SolvivikScan.txtName.Text
            Dim cdbNix As New CDB(strPathNix)
            Dim dt1 As DataTable
            ' The name is matched exactly in both tables, so two patients with the same name both
            ' show up.
            dt1 = cdbNix.GetDataTable("select * from _PNMapData where PatientNM = '" & SolvivikScan.txtName.Text.Replace("'", "''") & "'")
            DataGridView1.DataSource = dt1
            DataGridView1.Columns("NewChtNo").DisplayIndex = 0
            DataGridView1.Columns("OldChtNo").DisplayIndex = 1
            DataGridView1.Columns("PatientNm").DisplayIndex = 2

            DataGridView1.Columns(0).HeaderText = "주민등록번호"
            DataGridView1.Columns(1).HeaderText = "차트번호"
            DataGridView1.Columns(2).HeaderText = "이름"

            DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
            DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

            cdbNix.close()

            Dim cdb As New CDB(strPath)
            Dim dt As DataTable
            dt = cdb.GetDataTable("select ptId, personId, ptName from chart where ptName = '" & SolvivikScan.txtName.Text.Replace("'", "''") & "'")
            DataGridView2.DataSource = dt
            DataGridView2.Columns("ptId").DisplayIndex = 0
            DataGridView2.Columns("personId").DisplayIndex = 1
            DataGridView2.Columns("ptName").DisplayIndex = 2

            DataGridView2.Columns(0).HeaderText = "차트번호"
            DataGridView2.Columns(1).HeaderText = "주민등록번호"
            DataGridView2.Columns(2).HeaderText = "이름"

            DataGridView2.RowsDefaultCellStyle.BackColor = Color.White
            DataGridView2.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

            cdb.close()
        End If


    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' FullRowSelect with MultiSelect off leaves one selected row, or none when the search found
        ' nothing and the header is double-clicked. Cells are read by column index, not by the
        ' display order set in Load.
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        ' Cells are taken by position from the table's own column order: 2 for name, 1 for chart
        ' number and 0 for personal id.
        SolvivikScan.txtName.Text = DataGridView1.SelectedRows(0).Cells(2).Value.ToString
        SolvivikScan.txtChartNo.Text = DataGridView1.SelectedRows(0).Cells(1).Value.ToString
        SolvivikScan.txtPersonalId.Text = DataGridView1.SelectedRows(0).Cells(0).Value.ToString
        ' The three boxes are locked so the chosen patient stays fixed. CheckChart must run after
        ' they are filled, because it reads txtPersonalId.
        SolvivikScan.txtName.Enabled = False
        SolvivikScan.txtChartNo.Enabled = False
        SolvivikScan.txtPersonalId.Enabled = False
        CheckChart()
        Me.Close()
    End Sub

    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If DataGridView2.SelectedRows.Count = 0 Then Exit Sub
        SolvivikScan.txtName.Text = DataGridView2.SelectedRows(0).Cells(2).Value.ToString
        ' Chart rows are ptId, personId, ptName, so the chart number comes from cell 0 here, not
        ' from cell 1 as in the first grid.
        SolvivikScan.txtChartNo.Text = DataGridView2.SelectedRows(0).Cells(0).Value.ToString
        SolvivikScan.txtPersonalId.Text = DataGridView2.SelectedRows(0).Cells(1).Value.ToString
        SolvivikScan.txtName.Enabled = False
        SolvivikScan.txtChartNo.Enabled = False
        SolvivikScan.txtPersonalId.Enabled = False
        CheckChart()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Whatever is typed in the three boxes is taken as is, with no grid match required. If
        ' TextBox2 is empty, CheckChart shows its prompt, yet the boxes are still locked and the
        ' form closes.
        SolvivikScan.txtChartNo.Text = TextBox1.Text
        SolvivikScan.txtPersonalId.Text = TextBox2.Text
        SolvivikScan.txtName.Text = TextBox3.Text
        SolvivikScan.txtName.Enabled = False
        SolvivikScan.txtChartNo.Enabled = False
        SolvivikScan.txtPersonalId.Enabled = False
        CheckChart()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up chart by SolvivikScan's personal id and toggles the five picture buttons. When a
    ''' record exists, only picOpen is enabled. When none exists, picOpen is disabled and scan, save
    ''' and both deletes are enabled.
    ''' </summary>
    Private Sub CheckChart()
        Dim cdb As New CDB(strPath)
        Dim dt As New DataTable
        '스캔데이터가 존재할때
        If SolvivikScan.txtPersonalId.Text = "" Then
            ' With an empty id, no query runs and the buttons keep their previous state.
            MsgBox("등록번호를 입력해 주세요.")
        Else
            dt = cdb.GetDataTable("select * from chart where personId = '" & SolvivikScan.txtPersonalId.Text.Replace("'", "''") & "'")

            ' For example, one chart row for the id gives Rows.Count 1, so the record is opened
            ' rather than rescanned. Zero rows enables scanning a new one.
            If dt.Rows.Count > 0 Then
                SolvivikScan.picScan.Enabled = False
                SolvivikScan.picSave.Enabled = False
                SolvivikScan.picOpen.Enabled = True
                SolvivikScan.picDeletePdf.Enabled = False
                SolvivikScan.picDeletePage.Enabled = False

            Else
                SolvivikScan.picScan.Enabled = True
                SolvivikScan.picSave.Enabled = True
                SolvivikScan.picOpen.Enabled = False
                SolvivikScan.picDeletePdf.Enabled = True
                SolvivikScan.picDeletePage.Enabled = True
            End If
        End If
        ' Reached on both paths, including the empty-id path where no query was made.
        cdb.close()
    End Sub

End Class
