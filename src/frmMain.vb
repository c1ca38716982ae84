' Works out how long a number of units of the chosen mineral takes to process, at one Yield of
' volume per 180-second cycle, and then counts that time down live. Load reads CyvaNorConfig.xml
' into dsConfig, adds a MinVolume column parsed from each mineral's Volume text, applies the
' stored colour and fills cboMins. Choosing a mineral sets _Volume and calls recalc, and typing
' also calls recalc. Go starts Timer1, whose ticks work out the remaining units from wall-clock
' time since _Started. On closing, the derived column is removed and the dataset is written back.
Imports System.Data
Imports System.Data.SqlTypes
Public Class frmMain
    ''' <summary>
    ''' Whole seconds since Go, kept between ticks so Timer1_Tick can tell when a 180-second
    ''' boundary has been crossed.
    ''' </summary>
    Private elapsed As Long = 0
    ''' <summary>
    ''' Volume of one unit of the selected mineral, copied from its MinVolume cell.
    ''' </summary>
    Private _Volume As Double
    Private _Started As Date
    ''' <summary>
    ''' Number of ticks seen with everything at zero; the timer stops when this reaches 5.
    ''' </summary>
    Private finalbeeps As Int16
    Private SelectedMin As DataRow

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Pressing Enter in the quantity box starts the countdown, the same as clicking Go.
        If e.KeyChar = vbCr Then
            Call btnGo_Click(sender, e)
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        recalc()
    End Sub
    Private Sub recalc()

        Dim thours As Integer
        Dim tminutes As Integer
        Dim tseconds As Integer
        Dim tempy As String
        Dim o As Integer
        Try
            ' The text is converted implicitly, so empty or non-numeric text throws and is treated
            ' as 0 units.
            o = TextBox1.Text
        Catch ex As Exception
            o = 0
        End Try
        ' Any edit stops a running countdown; Go must be pressed again.
        Me.Timer1.Enabled = False
        Dim scale As Double
        Dim cycles As Double
        ' When Yield is not positive, every figure stays 0 and the display reads "0:00".
        If Yield > 0 Then
            scale = o * _Volume
            If scale = 0 Then
                cycles = 0
            Else
                cycles = scale / Yield
            End If

            ' For example, 50000 units at volume 0.1 with Yield 1000 gives scale 5000, 5 cycles
            ' and 900 s, shown as "15:00"; 25 cycles gives 4500 s, shown as "1:15:00".
            tseconds = cycles * 180
            thours = Math.Floor(tseconds / (60 * 60))
            tseconds = tseconds Mod (60 * 60)
            tminutes = Math.Floor(tseconds / 60)
            tseconds = tseconds Mod 60
        End If
        If thours > 0 Then
            tempy = thours & ":" & Format(tminutes, "00") & ":" & Format(tseconds, "00")
        Else
            tempy = tminutes & ":" & Format(tseconds, "00")
        End If
        txtUnits.Text = o
        txtM3.Text = scale
        ' Rounds to two decimals, so 5.678 becomes CInt(567.8) = 568 and shows as 5.68.
        txtCycles.Text = CInt(cycles * 100) / 100
        txtRemaining.Text = tempy
        txtElapsed.Text = "00:00"
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The derived column is dropped before saving so it is not written to the file; load adds
        ' it again, and Columns.Add would throw if ReadXml had already created it. When the load
        ' failed there is no table, and the file is left as it was.
        If dtMinerals Is Nothing Then Exit Sub
        dtMinerals.Columns.Remove("MinVolume")
        dsConfig.WriteXml("CyvaNorConfig.xml")
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The DataSet name becomes the root element when WriteXml saves on close.
        dsConfig = New DataSet("CyvaNorConfig")

        Dim dr As DataRow = Nothing
        Try
            dsConfig.ReadXml("CyvaNorConfig.xml")
            dtMinerals = dsConfig.Tables("Mineral")
            dtConfig = dsConfig.Tables("Config")
            dtLaser = dsConfig.Tables("Laser")
            dtUpgrade = dsConfig.Tables("Upgrade")

            ' MinVolume lives only in memory and is filled in the mineral loop below.
            dtMinerals.Columns.Add(New DataColumn("MinVolume", GetType(Double)))

            dr = dtConfig.Rows(0)
            Try
                'form colour setting exist?
                If dtConfig.Columns("FormColourRGB") Is Nothing Then
                    'no existing column, create one

                    dtConfig.Columns.Add(New DataColumn("FormColourRGB", GetType(String)))
                    ' Files without this setting get orange as a default, and the new column is
                    ' saved on close.
                    dr("FormColourRGB") = "255,165,0"

                End If
                ' The colour is stored as "R,G,B" text. Each part is converted implicitly, and any
                ' failure in this block is swallowed, so the colour is optional.
                Dim csv() As String = dr("FormColourRGB").ToString.Split(",")

                gBackColor = Color.FromArgb(255, csv(0), csv(1), csv(2))
                Me.BackColor = gBackColor
                Dim ctrl As Control

                For Each ctrl In Me.Controls
                    ' Matches on the exact type name, so only plain Label controls are recoloured.
                    If ctrl.GetType.Name = "Label" Then
                        ctrl.BackColor = gBackColor
                    End If
                    Select Case ctrl.Name.ToLower
                        Case "txtunits", "txtm3", "txtcycles"
                            ctrl.BackColor = gBackColor
                        Case Else
                    End Select
                Next
            Catch ex As Exception

            End Try

            ' Yield is read from the first Config row.
            Yield = dr("Yield").ToString


            For Each dr In dtMinerals.Rows
                cboMins.Items.Add(dr("Name").ToString)
                Dim tempv() As String = Nothing
                ' Volume text is parsed by hand, so either "." or "," works as the decimal
                ' separator whatever the culture. If both appear, the comma split runs last and
                ' wins.
                If dr("Volume").ToString.IndexOf(".") > -1 Then
                    tempv = dr("volume").ToString.Split(".")
                End If
                If dr("Volume").ToString.IndexOf(",") > -1 Then
                    tempv = dr("volume").ToString.Split(",")
                End If
                If tempv Is Nothing Then
                    dr("MinVolume") = dr("Volume")
                Else
                    Select Case tempv.Length
                        Case 0
                            dr("MinVolume") = dr("Volume")
                        Case 1
                            dr("MinVolume") = tempv(0)
                        Case 2

                            dr("MinVolume") = tempv(0)
                            ' For "0.1" the parts are "0" and "1", giving 0 + 1/10^1 = 0.1; for
                            ' "2,50" the result is 2 + 50/100 = 2.5.
                            dr("MinVolume") = dr("MinVolume") + (tempv(1) / (10 ^ (tempv(1).Length)))
                        Case Else

                    End Select
                End If

                'defaultish
                If dr("Name").ToString = "Veldspar" Then cboMins.SelectedIndex = cboMins.Items.Count - 1

            Next
        Catch ex As Exception
            ' Any failure while loading ends up here, and the tables may be only partly set.
            MsgBox("Couldn't load CyvaNorConfig.xml!")
        End Try


    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        ' Remaining time is measured against this wall-clock start, so late or skipped ticks do
        ' not make the countdown drift.
        _Started = Now
        Timer1.Interval = 250
        elapsed = 0
        finalbeeps = 0
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim lastelapsed As Long = elapsed
        elapsed = Now.Subtract(_Started).TotalSeconds

        Dim thours, tminutes As Int16
        Dim tseconds As Int16 = elapsed
        thours = Math.Floor(tseconds / (60 * 60))
        tseconds = tseconds Mod (60 * 60)
        tminutes = Math.Floor(tseconds / 60)
        tseconds = tseconds Mod 60

        Dim tempy As String

        If thours > 0 Then
            tempy = thours & ":" & Format(tminutes, "00") & ":" & Format(tseconds, "00")
        Else
            tempy = tminutes & ":" & Format(tseconds, "00")
        End If
        txtElapsed.Text = tempy

        Dim et As Double
        et = ((Now.Subtract(_Started).TotalMilliseconds) / 1000)
        ' This beeps once per whole 180 s cycle, on the first tick that reaches it.
        If elapsed \ (3 * 60) > lastelapsed \ (3 * 60) Then Beep()

        Dim ore As Integer = 0
        Try
            ore = TextBox1.Text
        Catch ex As Exception

        End Try

        If Yield = 0 Then Me.Timer1.Stop() : Exit Sub

        ' Volume processed per second. With Yield 1000 this is about 5.556, and at volume 0.1 that
        ' is about 55.56 units per second, so 50000 units after 90 s leave about 45000.
        Dim beltcap As Double = Yield / 180

        Dim unitsPerSecond As Double = beltcap / _Volume

        Dim remores As Integer = ore - (unitsPerSecond * et)
        If remores < 0 Then
            remores = 0
        Else
        End If

        txtUnits.Text = remores

        Dim scale As Double

        scale = remores * _Volume

        Dim cycles As Double
        cycles = scale / Yield

        Dim nsecs As Integer
        Dim nm As Integer
        Dim nh As Integer

        nsecs = cycles * 180
        ' Beeps on every tick while the remaining time rounds to zero.
        If nsecs = 0 Then Beep()
        nh = Math.Floor(nsecs / (60 * 60))
        nsecs = nsecs Mod (60 * 60)
        nm = Math.Floor(nsecs / 60)
        nsecs = nsecs Mod 60

        Dim tempy2 As String
        If nh > 0 Then
            tempy2 = nh & ":" & Format(nm, "00") & ":" & Format(nsecs, "00")
        Else
            tempy2 = nm & ":" & Format(nsecs, "00")
        End If

        txtM3.Text = scale
        txtCycles.Text = CInt(cycles * 100) / 100
        txtRemaining.Text = tempy2

        ' Once everything reads zero, five such ticks (about 1.25 s of beeping) pass before the
        ' timer stops.
        If scale = 0 And cycles = 0 And nsecs = 0 And remores = 0 Then
            'stop timer
            finalbeeps += 1
            If finalbeeps = 5 Then Me.Timer1.Stop()

        End If

    End Sub

    Private Sub cboMins_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMins.SelectedIndexChanged
        ' Single quotes are doubled so the name is valid inside the Select filter expression; the
        ' first matching row is used.
        SelectedMin = dtMinerals.Select("Name='" & cboMins.SelectedItem.ToString.Replace("'", "''") & "'")(0)
        _Volume = SelectedMin("MinVolume")
        ' Recalculates the display with the new mineral's volume.
        TextBox1_TextChanged(sender, e)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Stop()
        Dim configForm As New frmConfig
        configForm.ShowDialog()
        ' Runs after the modal dialog closes, redrawing the display from the current Yield and
        ' _Volume.
        Call recalc()
    End Sub
End Class
