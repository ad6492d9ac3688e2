Imports EvneTor

''' <summary>
''' The tests work the real forms through their controls and read back what was stored, through
''' ClsMain's registry calls or My.MySettings.Default; both persist from test to test, so each test
''' sets the values it depends on.
''' </summary>
Public Class ScreensTests
    Private ReadOnly Main As New ClsMain

    <Fact>
    Public Sub EmailSavesANameAndKeepsABlankOneUnsaved()
        Dim Frm As New FrmEmail
        Frm.Show()
        Frm.TxtNameEmial.Text = "backup@example.com"
        ' A non-blank name is stored under NameEmail and the form stops being visible.
        Frm.BtnSaveCon.PerformClick()
        Assert.False(Frm.Visible)
        Assert.Equal("backup@example.com", Main.GetRegValue("NameEmail"))

        Frm = New FrmEmail
        Frm.Show()
        Assert.Equal("backup@example.com", Frm.TxtNameEmial.Text)
        ' Whitespace alone counts as blank: the form stays open and the stored name is kept.
        Frm.TxtNameEmial.Text = "   "
        Frm.BtnSaveCon.PerformClick()
        Assert.True(Frm.Visible)
        Assert.Equal("backup@example.com", Main.GetRegValue("NameEmail"))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub ConnectSqlServerOffersTheSavedNameElseTheComputerName()
        Main.SetCommCurrentUserVar("ServerName", "")
        Dim Frm As New FrmLoginServer
        Frm.Show()
        Assert.Equal(Environment.MachineName, Frm.TxtNameServer.Text)
        Frm.Close()

        Main.SetCommCurrentUserVar("ServerName", "Backup01")
        Frm = New FrmLoginServer
        Frm.Show()
        Assert.Equal("Backup01", Frm.TxtNameServer.Text)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub TestConnectionEnablesSaveOnlyForAServerThatAnswers()
        StandIns.Start()
        Main.SetCommCurrentUserVar("ServerName", "")
        Dim Frm As New FrmLoginServer
        Frm.Show()
        ' In SqlClient's server syntax the part after the comma is a port; nothing listens on port
        ' 1, while plain localhost reaches SqlServerStub on 1433.
        Frm.TxtNameServer.Text = "localhost,1"
        Assert.Equal("localhost,1 Test Connection Feiled", MessageOf(AddressOf Frm.BtnTstCon.PerformClick))
        Assert.False(Frm.BtnSaveCon.Enabled)

        Frm.TxtNameServer.Text = "localhost"
        Assert.Equal("localhost Test Connection Succeeded", MessageOf(AddressOf Frm.BtnTstCon.PerformClick))
        Assert.True(Frm.BtnSaveCon.Enabled)
        ' Any edit of the name after a passing test disables saving again, so the name is tested
        ' once more before the save.
        Frm.TxtNameServer.Text = "localhost "
        Assert.False(Frm.BtnSaveCon.Enabled)
        Frm.TxtNameServer.Text = "localhost"
        MessageOf(AddressOf Frm.BtnTstCon.PerformClick)
        Frm.BtnSaveCon.PerformClick()
        Assert.Equal("localhost", Main.GetRegValue("ServerName"))
    End Sub

    <Fact>
    Public Sub SelectDatabasesListsTheUserDatabasesAndTicksTheSavedOnes()
        StandIns.Start()
        Main.SetCommCurrentUserVar("ServerName", "localhost")
        Main.SetCommCurrentUserVar("DataBaseName", "Stock,Sales")
        Dim Frm As New FrmDataBaseName
        Frm.Show()
        ' The list comes in name order, so below index 1 is Sales and index 2 is Stock; the ticks
        ' come from the comma-separated DataBaseName value.
        Assert.Equal({"Accounts", "Sales", "Stock"}, Frm.ChDataBase.Items.Cast(Of Object).Select(Function(I) I.ToString()))
        Assert.Equal({"Sales", "Stock"}, Frm.ChDataBase.CheckedItems.Cast(Of Object).Select(Function(I) I.ToString()))

        ' With nothing ticked the earlier choice stays.
        Frm.ChDataBase.SetItemChecked(1, False)
        Frm.ChDataBase.SetItemChecked(2, False)
        Frm.BtnSaveCon.PerformClick()
        Assert.Equal("Stock,Sales", Main.GetRegValue("DataBaseName"))

        ' BtnSelect ticks every item, and the saved value follows list order, not the earlier
        ' Stock,Sales order.
        Frm.BtnSelect.PerformClick()
        Frm.BtnSaveCon.PerformClick()
        Assert.Equal("Accounts,Sales,Stock", Main.GetRegValue("DataBaseName"))
    End Sub

    <Fact>
    Public Sub DynSettingUpdatesTheHostThenSaysItIsUpToDateAndRefusesAWrongPassword()
        StandIns.Start()
        Dim Frm As New FrmDynSetting
        Frm.Show()
        Assert.Equal("127.0.0.1", Frm.Controls("TxtAdressExIp").Text)
        ' The fields are filled between two BtnEdit clicks; after the second the domain is in the
        ' settings.
        Click(Frm, "BtnEdit")
        Frm.Controls("TxtUserName").Text = "backup"
        Frm.Controls("TxtPassWord").Text = "secret"
        Frm.Controls("TxtDomain").Text = "evnetor.example.org"
        Click(Frm, "BtnEdit")
        Assert.Equal("evnetor.example.org", EvneTor.My.MySettings.Default.Domin)

        Assert.Equal("تم التحديث بنجاح", MessageOf(Sub() Click(Frm, "BtnUpdateDyn")))
        Assert.Equal("127.0.0.1", EvneTor.My.MySettings.Default.IPAddressOut)
        Dim Updated As String = EvneTor.My.MySettings.Default.UpdateTime
        Assert.NotEqual("", Updated)
        Assert.Equal("محدث مسبقاً", MessageOf(Sub() Click(Frm, "BtnUpdateDyn")))
        Assert.Equal(Updated, Frm.Controls("TxtUpdateDyn").Text)

        ' Clearing IPAddressOut first lets the check below show that the badauth reply saved
        ' nothing.
        EvneTor.My.MySettings.Default.IPAddressOut = ""
        EvneTor.My.MySettings.Default.Password = "wrong"
        Assert.Equal("فشل التحديث ، مدخلات غير صحيحة", MessageOf(Sub() Click(Frm, "BtnUpdateDyn")))
        Assert.Equal("", EvneTor.My.MySettings.Default.IPAddressOut)

        ' Any reply but good or nochg, such as nohost, saves nothing.
        EvneTor.My.MySettings.Default.Password = "secret"
        EvneTor.My.MySettings.Default.Domin = "other.example.org"
        Assert.Equal("فشل التحديث ، مدخلات غير صحيحة", MessageOf(Sub() Click(Frm, "BtnUpdateDyn")))
        Assert.Equal("", EvneTor.My.MySettings.Default.IPAddressOut)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub WithoutTheServiceTheExternalIPIsBlankAndTheUpdateFails()
        Dim Settings As EvneTor.My.MySettings = EvneTor.My.MySettings.Default
        Dim Saved As Object() = {Settings("CheckIPAddress"), Settings("UpdateAddress")}
        ' Port 1 has no listener, so GetIP returns "" and Updatedns, getting no response at all,
        ' returns "".
        Settings("CheckIPAddress") = "http://127.0.0.1:1/"
        Settings("UpdateAddress") = "http://127.0.0.1:1/nic/update"
        Try
            Dim Frm As New FrmDynSetting
            Frm.Show()
            Assert.Equal("", Frm.Controls("TxtAdressExIp").Text)
            Settings.UpdateTime = "before"
            Assert.Equal("فشل التحديث ، مدخلات غير صحيحة", MessageOf(Sub() Click(Frm, "BtnUpdateDyn")))
            Assert.Equal("before", Settings.UpdateTime)
            Frm.Close()
        Finally
            Settings("CheckIPAddress") = Saved(0)
            Settings("UpdateAddress") = Saved(1)
        End Try
    End Sub
End Class
