Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Win32

Public Class ClsMain
    Private Const KeyName As String = "Software\EvneTor"

    ''' <summary>
    ''' The value stored for the current user under that name, "" when there is none.
    ''' </summary>
    Public Function GetRegValue(ByVal Name As String) As String
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyName)
            If Key Is Nothing Then Return ""
            Return CStr(Key.GetValue(Name, ""))
        End Using
    End Function

    Public Sub SetCommCurrentUserVar(ByVal Name As String, ByVal Value As String)
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            Key.SetValue(Name, Value)
        End Using
    End Sub

    ''' <summary>
    ''' The external IP as the check-IP page shows it, "" when the page can't be had.
    ''' </summary>
    Public Function GetIP() As String
        Try
            Using Client As New WebClient
                Dim Page As String = Client.DownloadString(My.Settings.CheckIPAddress)
                Return Regex.Match(Page, "Current IP Address:\s*([^<\s]+)").Groups(1).Value
            End Using
        Catch ex As WebException
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sends the Dyn DNS update of My.Settings.Domin with the external IP and returns the service's
    ''' reply, e.g. "good 1.2.3.4", "nochg 1.2.3.4" or "badauth"; "" when the service can't be
    ''' reached.
    ''' </summary>
    Public Function Updatedns() As String
        Dim Url As String = My.Settings.UpdateAddress & "?hostname=" & Uri.EscapeDataString(My.Settings.Domin) &
            "&myip=" & Uri.EscapeDataString(GetIP())
        Using Client As New WebClient
            ' Basic credentials go with the first request, not only after a 401 challenge.
            Client.Headers(HttpRequestHeader.Authorization) = "Basic " &
                Convert.ToBase64String(Encoding.UTF8.GetBytes(My.Settings.Username & ":" & My.Settings.Password))
            Try
                Return Client.DownloadString(Url)
            Catch ex As WebException When ex.Response IsNot Nothing
                Using Reader As New IO.StreamReader(ex.Response.GetResponseStream())
                    Return Reader.ReadToEnd()
                End Using
            Catch ex As WebException
                Return ""
            End Try
        End Using
    End Function
End Class
