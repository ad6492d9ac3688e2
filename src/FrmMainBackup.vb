''' <summary>
''' A menu form with four buttons that each open one settings screen as a modal dialog; it keeps no
''' state of its own.
''' </summary>
Public Class FrmMainBackup
    ' Each screen opens as a new form, so its Load reads the saved values again.
    Private Sub BtnServer_Click(sender As Object, e As EventArgs) Handles BtnServer.Click
        ' Using disposes each dialog once ShowDialog returns, because a form shown modally is only
        ' hidden, not disposed, when it closes.
        Using Frm As New FrmLoginServer
            Frm.ShowDialog()
        End Using
    End Sub

    Private Sub BtnDataBase_Click(sender As Object, e As EventArgs) Handles BtnDataBase.Click
        Using Frm As New FrmDataBaseName
            Frm.ShowDialog()
        End Using
    End Sub

    Private Sub BtnEmail_Click(sender As Object, e As EventArgs) Handles BtnEmail.Click
        Using Frm As New FrmEmail
            Frm.ShowDialog()
        End Using
    End Sub

    Private Sub BtnDyn_Click(sender As Object, e As EventArgs) Handles BtnDyn.Click
        Using Frm As New FrmDynSetting
            Frm.ShowDialog()
        End Using
    End Sub
End Class
