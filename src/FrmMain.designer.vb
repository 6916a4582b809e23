<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnIp = New System.Windows.Forms.Button
        Me.btnCheck = New System.Windows.Forms.Button
        Me.CmbSendTime = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlColor69 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.PnlColor87 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtLog = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PnlColor75 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.PnlColor77 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.PnlColor78 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.PnlColor69.SuspendLayout()
        Me.PnlColor87.SuspendLayout()
        Me.PnlColor75.SuspendLayout()
        Me.PnlColor77.SuspendLayout()
        Me.PnlColor78.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnIp)
        Me.Panel1.Controls.Add(Me.btnCheck)
        Me.Panel1.Controls.Add(Me.CmbSendTime)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(702, 45)
        Me.Panel1.TabIndex = 3
        '
        'btnIp
        '
        Me.btnIp.BackColor = System.Drawing.Color.White
        Me.btnIp.Location = New System.Drawing.Point(5, 4)
        Me.btnIp.Name = "btnIp"
        Me.btnIp.Size = New System.Drawing.Size(121, 37)
        Me.btnIp.TabIndex = 4
        Me.btnIp.Text = "서버IP 직접입력"
        Me.btnIp.UseVisualStyleBackColor = False
        '
        'btnCheck
        '
        Me.btnCheck.Location = New System.Drawing.Point(574, 3)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(121, 37)
        Me.btnCheck.TabIndex = 3
        Me.btnCheck.Text = "상태 다시 체크"
        Me.btnCheck.UseVisualStyleBackColor = True
        Me.btnCheck.Visible = False
        '
        'CmbSendTime
        '
        Me.CmbSendTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSendTime.FormattingEnabled = True
        Me.CmbSendTime.Location = New System.Drawing.Point(464, 13)
        Me.CmbSendTime.Name = "CmbSendTime"
        Me.CmbSendTime.Size = New System.Drawing.Size(85, 20)
        Me.CmbSendTime.TabIndex = 1
        Me.CmbSendTime.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(217, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(269, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PDA Socket Server Monitor"
        '
        'PnlColor69
        '
        Me.PnlColor69.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PnlColor69.Controls.Add(Me.Label2)
        Me.PnlColor69.Location = New System.Drawing.Point(13, 11)
        Me.PnlColor69.Name = "PnlColor69"
        Me.PnlColor69.Size = New System.Drawing.Size(99, 80)
        Me.PnlColor69.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 30.0!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(20, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 40)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "69"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlColor87
        '
        Me.PnlColor87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PnlColor87.Controls.Add(Me.Label4)
        Me.PnlColor87.Location = New System.Drawing.Point(433, 11)
        Me.PnlColor87.Name = "PnlColor87"
        Me.PnlColor87.Size = New System.Drawing.Size(99, 80)
        Me.PnlColor87.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 30.0!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(19, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 40)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "87"
        '
        'TxtLog
        '
        Me.TxtLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtLog.Location = New System.Drawing.Point(5, 158)
        Me.TxtLog.Multiline = True
        Me.TxtLog.Name = "TxtLog"
        Me.TxtLog.ReadOnly = True
        Me.TxtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtLog.Size = New System.Drawing.Size(693, 287)
        Me.TxtLog.TabIndex = 0
        '
        'PnlColor75
        '
        Me.PnlColor75.BackColor = System.Drawing.Color.Silver
        Me.PnlColor75.Controls.Add(Me.Label3)
        Me.PnlColor75.Location = New System.Drawing.Point(118, 11)
        Me.PnlColor75.Name = "PnlColor75"
        Me.PnlColor75.Size = New System.Drawing.Size(99, 80)
        Me.PnlColor75.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 30.0!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(20, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 40)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "78"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'PnlColor77
        '
        Me.PnlColor77.BackColor = System.Drawing.Color.Silver
        Me.PnlColor77.Controls.Add(Me.Label5)
        Me.PnlColor77.Location = New System.Drawing.Point(223, 11)
        Me.PnlColor77.Name = "PnlColor77"
        Me.PnlColor77.Size = New System.Drawing.Size(99, 80)
        Me.PnlColor77.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림", 30.0!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(20, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 40)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "79"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        'PnlColor78
        '
        Me.PnlColor78.BackColor = System.Drawing.Color.Silver
        Me.PnlColor78.Controls.Add(Me.Label6)
        Me.PnlColor78.Location = New System.Drawing.Point(328, 11)
        Me.PnlColor78.Name = "PnlColor78"
        Me.PnlColor78.Size = New System.Drawing.Size(99, 80)
        Me.PnlColor78.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("굴림", 30.0!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(20, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 40)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "80"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PnlColor78)
        Me.Panel2.Controls.Add(Me.PnlColor77)
        Me.Panel2.Controls.Add(Me.PnlColor75)
        Me.Panel2.Controls.Add(Me.PnlColor87)
        Me.Panel2.Controls.Add(Me.PnlColor69)
        Me.Panel2.Location = New System.Drawing.Point(5, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(690, 106)
        Me.Panel2.TabIndex = 12
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 457)
        Me.Controls.Add(Me.TxtLog)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "SocketMonitor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlColor69.ResumeLayout(False)
        Me.PnlColor69.PerformLayout()
        Me.PnlColor87.ResumeLayout(False)
        Me.PnlColor87.PerformLayout()
        Me.PnlColor75.ResumeLayout(False)
        Me.PnlColor75.PerformLayout()
        Me.PnlColor77.ResumeLayout(False)
        Me.PnlColor77.PerformLayout()
        Me.PnlColor78.ResumeLayout(False)
        Me.PnlColor78.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlColor69 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlColor87 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtLog As System.Windows.Forms.TextBox
    Friend WithEvents CmbSendTime As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PnlColor75 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlColor77 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PnlColor78 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents btnIp As System.Windows.Forms.Button

End Class
