<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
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
        Me.cboShip = New System.Windows.Forms.ComboBox
        Me.cboLaser1 = New System.Windows.Forms.ComboBox
        Me.cboCrystals1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboMining = New System.Windows.Forms.ComboBox
        Me.cboAstro = New System.Windows.Forms.ComboBox
        Me.cboBarge = New System.Windows.Forms.ComboBox
        Me.cboExhumer = New System.Windows.Forms.ComboBox
        Me.cboForeman = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboLowSlot1 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboLowSlot2 = New System.Windows.Forms.ComboBox
        Me.lblTotalYield = New System.Windows.Forms.Label
        Me.lblYield3 = New System.Windows.Forms.Label
        Me.lblYield2 = New System.Windows.Forms.Label
        Me.lblYield1 = New System.Windows.Forms.Label
        Me.cboLaser3 = New System.Windows.Forms.ComboBox
        Me.cboCrystals3 = New System.Windows.Forms.ComboBox
        Me.cboLaser2 = New System.Windows.Forms.ComboBox
        Me.cboCrystals2 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboSlot7 = New System.Windows.Forms.ComboBox
        Me.cboSlot10 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboShip
        '
        Me.cboShip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShip.FormattingEnabled = True
        Me.cboShip.Items.AddRange(New Object() {"Procurer", "Retreiver", "Covetor", "Skiff", "Mackinaw", "Hulk"})
        Me.cboShip.Location = New System.Drawing.Point(6, 16)
        Me.cboShip.Name = "cboShip"
        Me.cboShip.Size = New System.Drawing.Size(268, 22)
        Me.cboShip.TabIndex = 7
        '
        'cboLaser1
        '
        Me.cboLaser1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLaser1.FormattingEnabled = True
        Me.cboLaser1.Items.AddRange(New Object() {"No miner installed", "Strip Miner I", "Modulated Strip Miner II"})
        Me.cboLaser1.Location = New System.Drawing.Point(6, 52)
        Me.cboLaser1.Name = "cboLaser1"
        Me.cboLaser1.Size = New System.Drawing.Size(159, 22)
        Me.cboLaser1.TabIndex = 9
        '
        'cboCrystals1
        '
        Me.cboCrystals1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCrystals1.FormattingEnabled = True
        Me.cboCrystals1.Items.AddRange(New Object() {"No crystal", "Tech I", "Tech II"})
        Me.cboCrystals1.Location = New System.Drawing.Point(171, 52)
        Me.cboCrystals1.Name = "cboCrystals1"
        Me.cboCrystals1.Size = New System.Drawing.Size(103, 22)
        Me.cboCrystals1.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(51, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 14)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Mining"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 14)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Astrogeology"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 14)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Mining Barge"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(33, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 14)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Exhumers"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 14)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Mining Foreman"
        '
        'cboMining
        '
        Me.cboMining.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMining.FormattingEnabled = True
        Me.cboMining.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cboMining.Location = New System.Drawing.Point(94, 19)
        Me.cboMining.Name = "cboMining"
        Me.cboMining.Size = New System.Drawing.Size(50, 22)
        Me.cboMining.TabIndex = 16
        '
        'cboAstro
        '
        Me.cboAstro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAstro.FormattingEnabled = True
        Me.cboAstro.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cboAstro.Location = New System.Drawing.Point(94, 39)
        Me.cboAstro.Name = "cboAstro"
        Me.cboAstro.Size = New System.Drawing.Size(50, 22)
        Me.cboAstro.TabIndex = 17
        '
        'cboBarge
        '
        Me.cboBarge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarge.FormattingEnabled = True
        Me.cboBarge.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cboBarge.Location = New System.Drawing.Point(94, 60)
        Me.cboBarge.Name = "cboBarge"
        Me.cboBarge.Size = New System.Drawing.Size(50, 22)
        Me.cboBarge.TabIndex = 18
        '
        'cboExhumer
        '
        Me.cboExhumer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboExhumer.FormattingEnabled = True
        Me.cboExhumer.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cboExhumer.Location = New System.Drawing.Point(94, 81)
        Me.cboExhumer.Name = "cboExhumer"
        Me.cboExhumer.Size = New System.Drawing.Size(50, 22)
        Me.cboExhumer.TabIndex = 19
        '
        'cboForeman
        '
        Me.cboForeman.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboForeman.FormattingEnabled = True
        Me.cboForeman.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cboForeman.Location = New System.Drawing.Point(94, 102)
        Me.cboForeman.Name = "cboForeman"
        Me.cboForeman.Size = New System.Drawing.Size(50, 22)
        Me.cboForeman.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cboSlot10)
        Me.GroupBox1.Controls.Add(Me.cboSlot7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cboMining)
        Me.GroupBox1.Controls.Add(Me.cboForeman)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboExhumer)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboBarge)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboAstro)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 175)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Character / Gang"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboLowSlot1)
        Me.GroupBox2.Controls.Add(Me.cboLaser1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cboLowSlot2)
        Me.GroupBox2.Controls.Add(Me.lblTotalYield)
        Me.GroupBox2.Controls.Add(Me.lblYield3)
        Me.GroupBox2.Controls.Add(Me.lblYield2)
        Me.GroupBox2.Controls.Add(Me.lblYield1)
        Me.GroupBox2.Controls.Add(Me.cboLaser3)
        Me.GroupBox2.Controls.Add(Me.cboCrystals3)
        Me.GroupBox2.Controls.Add(Me.cboLaser2)
        Me.GroupBox2.Controls.Add(Me.cboCrystals2)
        Me.GroupBox2.Controls.Add(Me.cboShip)
        Me.GroupBox2.Controls.Add(Me.cboCrystals1)
        Me.GroupBox2.Location = New System.Drawing.Point(168, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 175)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ship"
        '
        'cboLowSlot1
        '
        Me.cboLowSlot1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLowSlot1.FormattingEnabled = True
        Me.cboLowSlot1.Items.AddRange(New Object() {"No upgrade", "M.L.U. I (5%)", "Erin Upgrade (6%)", "Elara Upgrade (7%)", "Carpo Upgrade (8%)", "Aoede Upgrade (9%)", "M.L.U. II (9%)"})
        Me.cboLowSlot1.Location = New System.Drawing.Point(6, 130)
        Me.cboLowSlot1.Name = "cboLowSlot1"
        Me.cboLowSlot1.Size = New System.Drawing.Size(131, 22)
        Me.cboLowSlot1.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 14)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Low Slot Upgrades"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Installed Mining Lasers:"
        '
        'cboLowSlot2
        '
        Me.cboLowSlot2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLowSlot2.FormattingEnabled = True
        Me.cboLowSlot2.Items.AddRange(New Object() {"No upgrade", "M.L.U. I (5%)", "Erin Upgrade (6%)", "Elara Upgrade (7%)", "Carpo Upgrade (8%)", "Aoede Upgrade (9%)", "M.L.U. II (9%)"})
        Me.cboLowSlot2.Location = New System.Drawing.Point(143, 130)
        Me.cboLowSlot2.Name = "cboLowSlot2"
        Me.cboLowSlot2.Size = New System.Drawing.Size(131, 22)
        Me.cboLowSlot2.TabIndex = 21
        '
        'lblTotalYield
        '
        Me.lblTotalYield.AutoSize = True
        Me.lblTotalYield.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalYield.Location = New System.Drawing.Point(6, 154)
        Me.lblTotalYield.Name = "lblTotalYield"
        Me.lblTotalYield.Size = New System.Drawing.Size(13, 14)
        Me.lblTotalYield.TabIndex = 19
        Me.lblTotalYield.Text = "0"
        '
        'lblYield3
        '
        Me.lblYield3.AutoSize = True
        Me.lblYield3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield3.Location = New System.Drawing.Point(280, 97)
        Me.lblYield3.Name = "lblYield3"
        Me.lblYield3.Size = New System.Drawing.Size(13, 14)
        Me.lblYield3.TabIndex = 18
        Me.lblYield3.Text = "0"
        '
        'lblYield2
        '
        Me.lblYield2.AutoSize = True
        Me.lblYield2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield2.Location = New System.Drawing.Point(280, 76)
        Me.lblYield2.Name = "lblYield2"
        Me.lblYield2.Size = New System.Drawing.Size(13, 14)
        Me.lblYield2.TabIndex = 17
        Me.lblYield2.Text = "0"
        '
        'lblYield1
        '
        Me.lblYield1.AutoSize = True
        Me.lblYield1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield1.Location = New System.Drawing.Point(280, 55)
        Me.lblYield1.Name = "lblYield1"
        Me.lblYield1.Size = New System.Drawing.Size(13, 14)
        Me.lblYield1.TabIndex = 16
        Me.lblYield1.Text = "0"
        '
        'cboLaser3
        '
        Me.cboLaser3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLaser3.FormattingEnabled = True
        Me.cboLaser3.Items.AddRange(New Object() {"No miner installed", "Strip Miner I", "Modulated Strip Miner II"})
        Me.cboLaser3.Location = New System.Drawing.Point(6, 94)
        Me.cboLaser3.Name = "cboLaser3"
        Me.cboLaser3.Size = New System.Drawing.Size(159, 22)
        Me.cboLaser3.TabIndex = 13
        '
        'cboCrystals3
        '
        Me.cboCrystals3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCrystals3.FormattingEnabled = True
        Me.cboCrystals3.Items.AddRange(New Object() {"No crystal", "Tech I", "Tech II"})
        Me.cboCrystals3.Location = New System.Drawing.Point(171, 94)
        Me.cboCrystals3.Name = "cboCrystals3"
        Me.cboCrystals3.Size = New System.Drawing.Size(103, 22)
        Me.cboCrystals3.TabIndex = 14
        '
        'cboLaser2
        '
        Me.cboLaser2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLaser2.FormattingEnabled = True
        Me.cboLaser2.Items.AddRange(New Object() {"No miner installed", "Strip Miner I", "Modulated Strip Miner II"})
        Me.cboLaser2.Location = New System.Drawing.Point(6, 73)
        Me.cboLaser2.Name = "cboLaser2"
        Me.cboLaser2.Size = New System.Drawing.Size(159, 22)
        Me.cboLaser2.TabIndex = 11
        '
        'cboCrystals2
        '
        Me.cboCrystals2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCrystals2.FormattingEnabled = True
        Me.cboCrystals2.Items.AddRange(New Object() {"No crystal", "Tech I", "Tech II"})
        Me.cboCrystals2.Location = New System.Drawing.Point(171, 73)
        Me.cboCrystals2.Name = "cboCrystals2"
        Me.cboCrystals2.Size = New System.Drawing.Size(103, 22)
        Me.cboCrystals2.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 14)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Slot 7 implant"
        '
        'cboSlot7
        '
        Me.cboSlot7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSlot7.FormattingEnabled = True
        Me.cboSlot7.Items.AddRange(New Object() {"none", "1%", "3%", "5%"})
        Me.cboSlot7.Location = New System.Drawing.Point(94, 123)
        Me.cboSlot7.Name = "cboSlot7"
        Me.cboSlot7.Size = New System.Drawing.Size(50, 22)
        Me.cboSlot7.TabIndex = 26
        '
        'cboSlot10
        '
        Me.cboSlot10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSlot10.FormattingEnabled = True
        Me.cboSlot10.Items.AddRange(New Object() {"none", "1%", "3%", "5%"})
        Me.cboSlot10.Location = New System.Drawing.Point(94, 144)
        Me.cboSlot10.Name = "cboSlot10"
        Me.cboSlot10.Size = New System.Drawing.Size(50, 22)
        Me.cboSlot10.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 14)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Slot 10 implant"
        '
        'frmConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(511, 180)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.Text = "Config"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboShip As System.Windows.Forms.ComboBox
    Friend WithEvents cboLaser1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCrystals1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboMining As System.Windows.Forms.ComboBox
    Friend WithEvents cboAstro As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarge As System.Windows.Forms.ComboBox
    Friend WithEvents cboExhumer As System.Windows.Forms.ComboBox
    Friend WithEvents cboForeman As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboLaser3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCrystals3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLaser2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCrystals2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblYield3 As System.Windows.Forms.Label
    Friend WithEvents lblYield2 As System.Windows.Forms.Label
    Friend WithEvents lblYield1 As System.Windows.Forms.Label
    Friend WithEvents lblTotalYield As System.Windows.Forms.Label
    Friend WithEvents cboLowSlot2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLowSlot1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboSlot10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSlot7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
