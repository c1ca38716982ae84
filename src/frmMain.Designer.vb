<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnGo = New System.Windows.Forms.Button
        Me.cboMins = New System.Windows.Forms.ComboBox
        Me.txtUnits = New System.Windows.Forms.TextBox
        Me.txtM3 = New System.Windows.Forms.TextBox
        Me.txtCycles = New System.Windows.Forms.TextBox
        Me.txtRemaining = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblm3 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtElapsed = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Qty:"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(44, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(75, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "10000"
        '
        'Timer1
        '
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(125, 5)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(46, 21)
        Me.btnGo.TabIndex = 3
        Me.btnGo.Text = "GO"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'cboMins
        '
        Me.cboMins.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMins.FormattingEnabled = True
        Me.cboMins.Location = New System.Drawing.Point(11, 32)
        Me.cboMins.Name = "cboMins"
        Me.cboMins.Size = New System.Drawing.Size(108, 22)
        Me.cboMins.TabIndex = 4
        '
        'txtUnits
        '
        Me.txtUnits.BackColor = System.Drawing.Color.Orange
        Me.txtUnits.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnits.Location = New System.Drawing.Point(262, 6)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.ReadOnly = True
        Me.txtUnits.Size = New System.Drawing.Size(56, 13)
        Me.txtUnits.TabIndex = 5
        Me.txtUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtM3
        '
        Me.txtM3.BackColor = System.Drawing.Color.Orange
        Me.txtM3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtM3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM3.Location = New System.Drawing.Point(262, 21)
        Me.txtM3.Name = "txtM3"
        Me.txtM3.ReadOnly = True
        Me.txtM3.Size = New System.Drawing.Size(56, 13)
        Me.txtM3.TabIndex = 6
        Me.txtM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCycles
        '
        Me.txtCycles.BackColor = System.Drawing.Color.Orange
        Me.txtCycles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCycles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCycles.Location = New System.Drawing.Point(262, 36)
        Me.txtCycles.Name = "txtCycles"
        Me.txtCycles.ReadOnly = True
        Me.txtCycles.Size = New System.Drawing.Size(56, 13)
        Me.txtCycles.TabIndex = 7
        Me.txtCycles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRemaining
        '
        Me.txtRemaining.BackColor = System.Drawing.Color.Black
        Me.txtRemaining.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRemaining.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemaining.ForeColor = System.Drawing.SystemColors.Window
        Me.txtRemaining.Location = New System.Drawing.Point(189, 43)
        Me.txtRemaining.Name = "txtRemaining"
        Me.txtRemaining.ReadOnly = True
        Me.txtRemaining.Size = New System.Drawing.Size(53, 13)
        Me.txtRemaining.TabIndex = 8
        Me.txtRemaining.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Orange
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(318, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "ore"
        '
        'lblm3
        '
        Me.lblm3.AutoSize = True
        Me.lblm3.BackColor = System.Drawing.Color.Orange
        Me.lblm3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblm3.Location = New System.Drawing.Point(318, 21)
        Me.lblm3.Name = "lblm3"
        Me.lblm3.Size = New System.Drawing.Size(21, 14)
        Me.lblm3.TabIndex = 10
        Me.lblm3.Text = "m3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Orange
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(318, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 14)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "cycles"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Orange
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(193, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 14)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "elapsed"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Orange
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(189, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 14)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "remaining"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtElapsed
        '
        Me.txtElapsed.BackColor = System.Drawing.Color.Black
        Me.txtElapsed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElapsed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElapsed.ForeColor = System.Drawing.SystemColors.Window
        Me.txtElapsed.Location = New System.Drawing.Point(189, 15)
        Me.txtElapsed.Name = "txtElapsed"
        Me.txtElapsed.ReadOnly = True
        Me.txtElapsed.Size = New System.Drawing.Size(53, 13)
        Me.txtElapsed.TabIndex = 14
        Me.txtElapsed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(125, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 21)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "config"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Orange
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-1, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(362, 14)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "please send isks of appreciation to Syrera Garvavik in game - thank you!"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(361, 73)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtElapsed)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblm3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtRemaining)
        Me.Controls.Add(Me.txtCycles)
        Me.Controls.Add(Me.txtM3)
        Me.Controls.Add(Me.txtUnits)
        Me.Controls.Add(Me.cboMins)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Sam's Mining Timer 1.02"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents cboMins As System.Windows.Forms.ComboBox
    Friend WithEvents txtUnits As System.Windows.Forms.TextBox
    Friend WithEvents txtM3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCycles As System.Windows.Forms.TextBox
    Friend WithEvents txtRemaining As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblm3 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtElapsed As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
