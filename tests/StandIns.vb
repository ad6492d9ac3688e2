Imports System.Runtime.CompilerServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stand-ins of stubs/ in this process once, points the program's service addresses at
''' them, and answers the message boxes that the screens show.
''' </summary>
Module StandIns
    Private Started As Boolean

    Sub Start(<CallerFilePath> Optional Here As String = "")
        If Started Then Return
        EvneTorStubs.Program.Start(IO.Path.Combine(IO.Path.GetDirectoryName(Here), "..", "stubs"))
        Started = True
        EvneTor.My.MySettings.Default("CheckIPAddress") = "http://127.0.0.1:" & EvneTorStubs.Program.DynPort & "/"
        EvneTor.My.MySettings.Default("UpdateAddress") = "http://127.0.0.1:" & EvneTorStubs.Program.DynPort & "/nic/update"
    End Sub

    ''' <summary>Runs the action, closes the message box that it shows and returns its text.</summary>
    Function MessageOf(ByVal Action As Action) As String
        Dim Text As String = Nothing
        Using Closer As New Timer With {.Interval = 200}
            AddHandler Closer.Tick,
                Sub()
                    For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.GetType().Name = "MessageBoxForm").ToArray()
                        Text = CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box))
                        Box.Close()
                    Next
                End Sub
            Closer.Start()
            Action()
        End Using
        Return Text
    End Function

    Sub Click(ByVal Frm As Form, ByVal Name As String)
        CType(Frm.Controls(Name), Button).PerformClick()
    End Sub
End Module
