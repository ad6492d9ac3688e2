' Lets the user choose the SQL Server the program connects to and saves that name per user. On
' load it shows the stored ServerName value, or the machine name if none is stored. Test
' Connection lists the user databases on the named server using Windows authentication. A
' successful test enables Save, and any edit to the name disables it again, so Save needs a
' successful test of the current text.
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmLoginServer
    Inherits System.Windows.Forms.Form
    Dim mainHelper As New ClsMain

    Private Sub FrmLoginServer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ServerName As String
        ServerName = mainHelper.GetRegValue("ServerName")
        If ServerName = "" Then
            Me.TxtNameServer.Text = My.Computer.Name
        Else
            Me.TxtNameServer.Text = ServerName
        End If
        TxtNameServer.Focus()
    End Sub
    'Form has a StartPosition of Center Screen in the Properties
    'Enter keypress does a tab, Esc closes the form
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The function has no Return, so it yields False, and Enter and Escape still go on to
        ' normal key handling.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    Private Sub BtnSaveCon_Click(sender As Object, e As EventArgs) Handles BtnSaveCon.Click
        If TxtNameServer.Text.Trim <> "" Then
            mainHelper.SetCommCurrentUserVar("ServerName", TxtNameServer.Text)
            Me.Close()
        Else
            TxtNameServer.Focus()
        End If

    End Sub
    Public Function BindDatabaseNames()
        Try
            ' Stays True unless opening the connection or running the query throws.
            BindDatabaseNames = True
            Dim sqlConn As SqlConnection
            Dim Ds As New DataSet
            Dim str As String = ""

            sqlConn = New SqlConnection("Server=" & Me.TxtNameServer.Text & ";DataBase=;Integrated Security=True;")
            ' Ids 1 to 4 are the SQL Server system databases, so only user databases are listed.
            str = "SELECT name FROM sys.databases d WHERE d.database_id > 4 order by name"

            Dim sqlDa As New SqlDataAdapter(str, sqlConn)
            Ds.Clear()
            ' Fill opens and closes the connection itself.
            sqlDa.Fill(Ds, "T")
            sqlDa.Dispose()

        Catch ex As Exception
            BindDatabaseNames = False
        End Try
    End Function

    Private Sub BtnTstCon_Click(sender As Object, e As EventArgs) Handles BtnTstCon.Click

        If BindDatabaseNames() Then
            BtnSaveCon.Enabled = True
            MessageBox.Show(TxtNameServer.Text & " Test Connection Succeeded")
        Else
            BtnSaveCon.Enabled = False
            MessageBox.Show(TxtNameServer.Text & " Test Connection Feiled")
        End If
    End Sub

    Private Sub TxtNameServer_TextChanged(sender As Object, e As EventArgs) Handles TxtNameServer.TextChanged
        BtnSaveCon.Enabled = False
    End Sub
End Class
