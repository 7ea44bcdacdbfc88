<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIP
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
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.lblNewIP = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(101, 25)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(121, 21)
        Me.txtIP.TabIndex = 0
        '
        'lblNewIP
        '
        Me.lblNewIP.AutoSize = True
        Me.lblNewIP.Location = New System.Drawing.Point(33, 28)
        Me.lblNewIP.Name = "lblNewIP"
        Me.lblNewIP.Size = New System.Drawing.Size(46, 12)
        Me.lblNewIP.TabIndex = 1
        Me.lblNewIP.Text = "New IP"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(35, 61)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(186, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "IP 수정"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmIP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 107)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblNewIP)
        Me.Controls.Add(Me.txtIP)
        Me.Name = "frmIP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmIP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtIP As TextBox
    Friend WithEvents lblNewIP As Label
    Friend WithEvents btnOk As Button
End Class
