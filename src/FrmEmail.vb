''' <summary>
''' Edits the stored "NameEmail" setting. On load the text box shows the current value, and saving
''' writes it back and closes the form.
''' </summary>
Public Class FrmEmail
    Private clsmain As New ClsMain
    Private Sub BtnSaveCon_Click(sender As Object, e As EventArgs) Handles BtnSaveCon.Click
        ' Blank or whitespace-only input is refused by refocusing the box, but the untrimmed text
        ' is what gets stored.
        If TxtNameEmial.Text.Trim() <> "" Then
            clsmain.SetCommCurrentUserVar("NameEmail", TxtNameEmial.Text)
            Me.Close()
        Else
            TxtNameEmial.Focus()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then Me.Close()
    End Function

    Private Sub FrmEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtNameEmial.Text = clsmain.GetRegValue("NameEmail")
        TxtNameEmial.Focus()
    End Sub
End Class
