<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cas_nyni = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LNA = New System.Windows.Forms.CheckBox
        Me.PA = New System.Windows.Forms.CheckBox
        Me.TX = New System.Windows.Forms.CheckBox
        Me.ANT = New System.Windows.Forms.CheckBox
        Me.Radio1 = New System.Windows.Forms.RadioButton
        Me.Radio2 = New System.Windows.Forms.RadioButton
        Me.Radio3 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'cas_nyni
        '
        Me.cas_nyni.AutoSize = True
        Me.cas_nyni.BackColor = System.Drawing.Color.Transparent
        Me.cas_nyni.ForeColor = System.Drawing.Color.Blue
        Me.cas_nyni.Location = New System.Drawing.Point(12, 9)
        Me.cas_nyni.Name = "cas_nyni"
        Me.cas_nyni.Size = New System.Drawing.Size(25, 13)
        Me.cas_nyni.TabIndex = 3
        Me.cas_nyni.Text = "Čas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(280, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "- neaktivní"
        '
        'LNA
        '
        Me.LNA.AutoSize = True
        Me.LNA.Location = New System.Drawing.Point(15, 41)
        Me.LNA.Name = "LNA"
        Me.LNA.Size = New System.Drawing.Size(87, 17)
        Me.LNA.TabIndex = 33
        Me.LNA.Text = "LNA zapnutý"
        Me.LNA.UseVisualStyleBackColor = True
        '
        'PA
        '
        Me.PA.AutoSize = True
        Me.PA.Location = New System.Drawing.Point(15, 89)
        Me.PA.Name = "PA"
        Me.PA.Size = New System.Drawing.Size(80, 17)
        Me.PA.TabIndex = 34
        Me.PA.Text = "PA zapnutý"
        Me.PA.UseVisualStyleBackColor = True
        '
        'TX
        '
        Me.TX.AutoSize = True
        Me.TX.Location = New System.Drawing.Point(15, 115)
        Me.TX.Name = "TX"
        Me.TX.Size = New System.Drawing.Size(80, 17)
        Me.TX.TabIndex = 35
        Me.TX.Text = "TX zapnutý"
        Me.TX.UseVisualStyleBackColor = True
        '
        'ANT
        '
        Me.ANT.AutoSize = True
        Me.ANT.Location = New System.Drawing.Point(15, 64)
        Me.ANT.Name = "ANT"
        Me.ANT.Size = New System.Drawing.Size(126, 17)
        Me.ANT.TabIndex = 36
        Me.ANT.Text = "ANT relé - poloha TX"
        Me.ANT.UseVisualStyleBackColor = True
        '
        'Radio1
        '
        Me.Radio1.AutoSize = True
        Me.Radio1.Checked = True
        Me.Radio1.Location = New System.Drawing.Point(210, 73)
        Me.Radio1.Name = "Radio1"
        Me.Radio1.Size = New System.Drawing.Size(69, 17)
        Me.Radio1.TabIndex = 37
        Me.Radio1.TabStop = True
        Me.Radio1.Text = "RX trvale"
        Me.Radio1.UseVisualStyleBackColor = True
        '
        'Radio2
        '
        Me.Radio2.AutoSize = True
        Me.Radio2.Location = New System.Drawing.Point(210, 96)
        Me.Radio2.Name = "Radio2"
        Me.Radio2.Size = New System.Drawing.Size(64, 17)
        Me.Radio2.TabIndex = 38
        Me.Radio2.TabStop = True
        Me.Radio2.Text = "TX lichá"
        Me.Radio2.UseVisualStyleBackColor = True
        '
        'Radio3
        '
        Me.Radio3.AutoSize = True
        Me.Radio3.Location = New System.Drawing.Point(210, 119)
        Me.Radio3.Name = "Radio3"
        Me.Radio3.Size = New System.Drawing.Size(68, 17)
        Me.Radio3.TabIndex = 39
        Me.Radio3.TabStop = True
        Me.Radio3.Text = "TX sudá "
        Me.Radio3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(280, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "- neaktivní"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 144)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Radio3)
        Me.Controls.Add(Me.Radio2)
        Me.Controls.Add(Me.Radio1)
        Me.Controls.Add(Me.ANT)
        Me.Controls.Add(Me.TX)
        Me.Controls.Add(Me.PA)
        Me.Controls.Add(Me.LNA)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cas_nyni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "pelvelin  sekvencer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cas_nyni As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LNA As System.Windows.Forms.CheckBox
    Friend WithEvents PA As System.Windows.Forms.CheckBox
    Friend WithEvents TX As System.Windows.Forms.CheckBox
    Friend WithEvents ANT As System.Windows.Forms.CheckBox
    Friend WithEvents Radio1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
