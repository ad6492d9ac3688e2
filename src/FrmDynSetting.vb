''' <summary>
''' Shows the saved dynamic DNS account and the current external IP, lets the user edit the account,
''' and runs a DNS update through ClsMain. Load and the update button both call ShowData, so the
''' fields always reload from My.Settings after UpdateData saves.
''' </summary>
Public Class FrmDynSetting
    Dim Up As String
    Dim MainCls As New ClsMain
    Private Sub FrmDynSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowData()
    End Sub
    Sub ShowData()
        TxtUserName.Text = My.Settings.Username
        TxtPassWord.Text = My.Settings.Password
        TxtDomain.Text = My.Settings.Domin
        ' The external IP is fetched live each time, while the other fields come from saved
        ' settings.
        TxtAdressExIp.Text = MainCls.GetIP()
        TxtUpdateDyn.Text = My.Settings.UpdateTime
        TxtAdressLoIp.Text = My.Settings.IPAddressOut
    End Sub
    Private Sub UpdateData()
        Up = MainCls.Updatedns()
        ' Only a "good" or "nochg" reply saves; any other, such as "badauth", "nohost" or "911",
        ' is a failed update.
        If Up.StartsWith("good") OrElse Up.StartsWith("nochg") Then
            ' On "nochg" the IP is copied from the external-IP box instead of being fetched again.
            If Not Up.Contains("nochg") Then
                MessageBox.Show("تم التحديث بنجاح")
                TxtAdressLoIp.Text = MainCls.GetIP()
                TxtUpdateDyn.Text = Date.Now.ToString
            Else
                MessageBox.Show("محدث مسبقاً")
                TxtAdressLoIp.Text = TxtAdressExIp.Text
            End If
            My.Settings.IPAddressOut = TxtAdressLoIp.Text
            My.Settings.UpdateTime = TxtUpdateDyn.Text
            My.Settings.Save()
        Else
            MessageBox.Show("فشل التحديث ، مدخلات غير صحيحة")
        End If
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' The button caption holds the edit state, so changing this literal breaks the toggle.
        If BtnEdit.Text = "Edit Account Dns" Then
            TxtUserName.Focus()
            BtnEdit.Text = "Update Account Dns"
            TxtUserName.Enabled = True
            TxtPassWord.Enabled = True
            TxtDomain.Enabled = True
        Else
            BtnEdit.Text = "Edit Account Dns"
            TxtUserName.Enabled = False
            TxtPassWord.Enabled = False
            TxtDomain.Enabled = False
            ' Credentials are saved only when leaving edit mode.
            My.Settings.Username = TxtUserName.Text
            My.Settings.Password = TxtPassWord.Text
            My.Settings.Domin = TxtDomain.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub BtnUpdateDyn_Click(sender As Object, e As EventArgs) Handles BtnUpdateDyn.Click
        UpdateData()
        ShowData()
    End Sub
    
End Class
