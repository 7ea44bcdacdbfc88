<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolvivikScan
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblChartNo = New System.Windows.Forms.Label()
        Me.lblPersonalId = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtChartNo = New System.Windows.Forms.TextBox()
        Me.txtPersonalId = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.btnIP = New System.Windows.Forms.Button()
        Me.picScan = New System.Windows.Forms.PictureBox()
        Me.picSave = New System.Windows.Forms.PictureBox()
        Me.picOpen = New System.Windows.Forms.PictureBox()
        Me.picDeletePdf = New System.Windows.Forms.PictureBox()
        Me.picDeletePage = New System.Windows.Forms.PictureBox()
        CType(Me.picScan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDeletePdf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDeletePage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblChartNo
        '
        Me.lblChartNo.AutoSize = True
        Me.lblChartNo.Location = New System.Drawing.Point(12, 15)
        Me.lblChartNo.Name = "lblChartNo"
        Me.lblChartNo.Size = New System.Drawing.Size(53, 12)
        Me.lblChartNo.TabIndex = 0
        Me.lblChartNo.Text = "차트번호"
        '
        'txtChartNo
        '
        Me.txtChartNo.Location = New System.Drawing.Point(71, 12)
        Me.txtChartNo.Name = "txtChartNo"
        Me.txtChartNo.Size = New System.Drawing.Size(121, 21)
        Me.txtChartNo.TabIndex = 1
        '
        'lblPersonalId
        '
        Me.lblPersonalId.AutoSize = True
        Me.lblPersonalId.Location = New System.Drawing.Point(12, 42)
        Me.lblPersonalId.Name = "lblPersonalId"
        Me.lblPersonalId.Size = New System.Drawing.Size(53, 12)
        Me.lblPersonalId.TabIndex = 2
        Me.lblPersonalId.Text = "등록번호"
        '
        'txtPersonalId
        '
        Me.txtPersonalId.Location = New System.Drawing.Point(71, 39)
        Me.txtPersonalId.Name = "txtPersonalId"
        Me.txtPersonalId.Size = New System.Drawing.Size(121, 21)
        Me.txtPersonalId.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(12, 69)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 12)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "이름"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(71, 66)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(121, 21)
        Me.txtName.TabIndex = 5
        '
        'btnIP
        '
        Me.btnIP.Location = New System.Drawing.Point(208, 11)
        Me.btnIP.Name = "btnIP"
        Me.btnIP.Size = New System.Drawing.Size(100, 23)
        Me.btnIP.TabIndex = 6
        Me.btnIP.Text = "서버 IP"
        Me.btnIP.UseVisualStyleBackColor = True
        '
        'picScan
        '
        Me.picScan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScan.Location = New System.Drawing.Point(12, 96)
        Me.picScan.Name = "picScan"
        Me.picScan.Size = New System.Drawing.Size(52, 52)
        Me.picScan.TabIndex = 7
        Me.picScan.TabStop = False
        '
        'picSave
        '
        Me.picSave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSave.Location = New System.Drawing.Point(72, 96)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(52, 52)
        Me.picSave.TabIndex = 8
        Me.picSave.TabStop = False
        '
        'picOpen
        '
        Me.picOpen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picOpen.Location = New System.Drawing.Point(132, 96)
        Me.picOpen.Name = "picOpen"
        Me.picOpen.Size = New System.Drawing.Size(52, 52)
        Me.picOpen.TabIndex = 9
        Me.picOpen.TabStop = False
        '
        'picDeletePdf
        '
        Me.picDeletePdf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDeletePdf.Location = New System.Drawing.Point(192, 96)
        Me.picDeletePdf.Name = "picDeletePdf"
        Me.picDeletePdf.Size = New System.Drawing.Size(52, 52)
        Me.picDeletePdf.TabIndex = 10
        Me.picDeletePdf.TabStop = False
        '
        'picDeletePage
        '
        Me.picDeletePage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDeletePage.Location = New System.Drawing.Point(252, 96)
        Me.picDeletePage.Name = "picDeletePage"
        Me.picDeletePage.Size = New System.Drawing.Size(52, 52)
        Me.picDeletePage.TabIndex = 11
        Me.picDeletePage.TabStop = False
        '
        'SolvivikScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 160)
        Me.Controls.Add(Me.picDeletePage)
        Me.Controls.Add(Me.picDeletePdf)
        Me.Controls.Add(Me.picOpen)
        Me.Controls.Add(Me.picSave)
        Me.Controls.Add(Me.picScan)
        Me.Controls.Add(Me.btnIP)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtPersonalId)
        Me.Controls.Add(Me.txtChartNo)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblPersonalId)
        Me.Controls.Add(Me.lblChartNo)
        Me.Name = "SolvivikScan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SolvivikScan"
        CType(Me.picScan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDeletePdf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDeletePage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblChartNo As Label
    Friend WithEvents lblPersonalId As Label
    Friend WithEvents lblName As Label
    Friend WithEvents txtChartNo As TextBox
    Friend WithEvents txtPersonalId As TextBox
    Friend WithEvents txtName As TextBox
    Friend WithEvents btnIP As Button
    Friend WithEvents picScan As PictureBox
    Friend WithEvents picSave As PictureBox
    Friend WithEvents picOpen As PictureBox
    Friend WithEvents picDeletePdf As PictureBox
    Friend WithEvents picDeletePage As PictureBox
End Class
