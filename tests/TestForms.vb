<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the forms in a working folder of their own, as the program would from the one that
''' holds CyvaNorConfig.xml.
''' </summary>
Module TestForms
    ''' <summary>
    ''' Builds a minimal config: two ores, one writing its volume with a comma, three lasers with
    ''' only the first set, two upgrades, and an optional fragment placed inside Config.
    ''' </summary>
    Function ConfigXml(Optional ByVal yieldValue As String = "500", Optional ByVal colour As String = "") As String
        Return "<CyvaNorConfig>" &
            "<Mineral><Name>Veldspar</Name><Volume>0.1</Volume></Mineral>" &
            "<Mineral><Name>Test Ore</Name><Volume>2,50</Volume></Mineral>" &
            "<Config><Mining>5</Mining><Astrogeology>5</Astrogeology><Barge>5</Barge><Exhumer>4</Exhumer>" &
            "<Foreman>4</Foreman><Ship>0</Ship><Yield>" & yieldValue & "</Yield><Slot7Upgrade>0</Slot7Upgrade>" &
            "<Slot10Upgrade>0</Slot10Upgrade>" & colour & "</Config>" &
            "<Laser><Type>1</Type><Crystal>0</Crystal></Laser><Laser><Type>0</Type><Crystal>0</Crystal></Laser>" &
            "<Laser><Type>0</Type><Crystal>0</Crystal></Laser>" &
            "<Upgrade><Type>0</Type></Upgrade><Upgrade><Type>0</Type></Upgrade></CyvaNorConfig>"
    End Function

    Function StartMain(ByVal xml As String) As frmMain
        ' Each start gets a fresh random folder as current directory, so the relative
        ' CyvaNorConfig.xml each test reads or saves never mixes with another test's.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "CyvaNorConfig.xml"), xml)
        Directory.SetCurrentDirectory(folder)
        Dim main As New frmMain
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Sleeping alone would stall the form's timers; DoEvents lets their ticks run until the time
    ''' is up.
    ''' </summary>
    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Presses the config button; act runs on the dialog it opens, which is closed afterwards.
    ''' </summary>
    Sub WithConfig(ByVal main As frmMain, ByVal act As Action(Of frmConfig))
        ' An exception thrown in act would escape inside a timer tick, so it is held and rethrown
        ' once the click returns.
        Dim failure As Exception = Nothing
        ' PerformClick returns only after the dialog closes, so a timer running in the dialog's
        ' message loop finds the dialog and runs act.
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                Dim dialog As frmConfig = Application.OpenForms.OfType(Of frmConfig)().FirstOrDefault()
                If dialog Is Nothing OrElse Not dialog.Visible Then Exit Sub
                poll.Stop()
                Try
                    act(dialog)
                Catch ex As Exception
                    failure = ex
                End Try
                ' The dialog closes even when act fails, otherwise PerformClick would never
                ' return.
                dialog.Close()
            End Sub
        poll.Start()
        main.Button1.PerformClick()
        poll.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub
End Module
