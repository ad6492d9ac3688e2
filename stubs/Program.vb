' Stand-ins for the servers that EvneTor talks to and that can't be had here: SQL Server
' (SqlServerStub) and the Dyn DNS check-IP and update services (DynDnsStub). Both listen on
' 127.0.0.1 only and read their data from files in this folder.
Public Module Program
    Public Const SqlPort As Integer = 1433
    Public Const DynPort As Integer = 8245

    ''' <summary>Starts both stand-ins in the background, reading their files from DataFolder.</summary>
    Public Sub Start(ByVal DataFolder As String)
        SqlServerStub.Start(Path.Combine(DataFolder, "databases.txt"), SqlPort)
        DynDnsStub.Start(Path.Combine(DataFolder, "dyn-accounts.txt"), DynPort)
    End Sub

    Sub Main(ByVal Args As String())
        Dim DataFolder As String = If(Args.Length > 0, Args(0), ".")
        Start(DataFolder)
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & SqlPort & ", Dyn DNS stand-in on http://127.0.0.1:" & DynPort & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
