' Lists the user databases on the stored server in a checked list and saves the user's chosen
' names as one setting. On load, ShowDataBase fills the list and then ShowDataBaseSaved re-checks
' the names stored under "DataBaseName". This order matters because saved names can only be
' checked once matching items exist in the list. Saving joins the checked names with commas under
' the same key, so the stored value round-trips through the split on load.
Imports System.Data.SqlClient

Public Class FrmDataBaseName
    Private clsmain As New ClsMain

    Private Sub FrmDataBaseName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowDataBase()
        ShowDataBaseSaved()
    End Sub

    Sub ShowDataBaseSaved()
        ' If reading or splitting the stored value fails, the error is swallowed and every item
        ' stays unchecked.
        Try
            Dim DB As String = clsmain.GetRegValue("DataBaseName")
            ' Each comma-separated name is checked only if it exactly matches a listed item; for
            ' example, "Sales,Stock" checks those two items and ignores any name no longer on the
            ' server.
            Dim S As Array = DB.Split(",")
            For I As Integer = 0 To S.Length - 1
                CheckValues(S(I))
            Next
        Catch ex As Exception

        End Try
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is turned into Tab so it moves focus to the next control, and Escape closes the
        ' form without saving.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then Me.Close()
    End Function

    Sub CheckValues(ByVal S As String)
        Try
            Dim I As Integer
            For I = 0 To ChDataBase.Items.Count - 1
                ' Setting SelectedIndex moves the highlight through every item, so the last item
                ' is left selected after the loop.
                ChDataBase.SelectedIndex = I
                If S = ChDataBase.SelectedItem.ToString() Then
                    ChDataBase.SetItemChecked(I, True)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Sub ShowDataBase()
        Try
            Dim CNa As SqlConnection
            Dim SqlQuery As String = ""
            Dim Ds As New DataSet
            ' On any connection or query failure the list stays empty and the error is shown.
            CNa = New SqlConnection("Server=" & clsmain.GetRegValue("ServerName") & ";DataBase=;Integrated Security=True;")
            ' An id above 4 skips SQL Server's system databases, and rows come back ordered by
            ' name.
            SqlQuery = "SELECT name FROM sys.databases d WHERE d.database_id > 4 order by name"
            Dim DaCn As New SqlDataAdapter(SqlQuery, CNa)
            Ds.Clear()
            DaCn.Fill(Ds, "T")
            For Rw As Integer = 0 To Ds.Tables("T").Rows.Count - 1
                ChDataBase.Items.Add(Ds.Tables("T").Rows(Rw)("name"))
            Next
            DaCn.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        For I As Integer = 0 To ChDataBase.Items.Count - 1
            ChDataBase.SetItemChecked(I, True)
        Next
    End Sub

    Private Sub BtnSaveCon_Click(sender As Object, e As EventArgs) Handles BtnSaveCon.Click
        Dim S As String = ""
        ' Checked items are joined in list order; with A, B and C listed and A and C checked, S
        ' becomes "A,C".
        For I As Integer = 0 To ChDataBase.Items.Count - 1
            ChDataBase.SelectedIndex = I
            If ChDataBase.GetItemChecked(I) = True Then
                If S = "" Then
                    S = ChDataBase.SelectedItem.ToString()
                Else
                    S = S & "," & ChDataBase.SelectedItem.ToString()
                End If
            End If

        Next
        ' If nothing is checked, nothing is stored and the form stays open with focus on the list.
        If S <> "" Then
            clsmain.SetCommCurrentUserVar("DataBaseName", S)
            Me.Close()
        Else
            ChDataBase.Focus()
        End If
    End Sub



End Class
