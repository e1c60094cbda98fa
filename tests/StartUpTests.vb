Imports Microsoft.Win32
Imports QuickDial

''' <summary>
''' Tests in this collection are run one after another, not in parallel, because each one reinstalls
''' the same device state and registry key.
''' </summary>
<Collection("QuickDial")>
Public Class StartUpTests

    <Fact>
    Public Sub FirstStartShowsTheTrialBannerWithSettingsAndContacts()
        Device.Install()
        ' The preferred name is written after installing but before Start, so the first start has
        ' to pick it up from the registry.
        Registry.SetValue(Device.Key & "\Config", "PreferredName", "Office")
        Dim oForm As formQuickDial = Device.Start()
        ' The main menu is expected to be the client area's first control once startup succeeds.
        Dim oMenu As userControlMainMenu = oForm.PanelClientArea.Controls(0)
        Assert.Equal("Unregistered. 7 days remaining.", oMenu.PictureButtonUnregistered.Text)
        Assert.True(oMenu.PictureButtonUnregistered.Visible)
        Assert.True(File.Exists(Device.LicenseFile))
        Assert.Equal("Office", Settings.PreferredName)
        ' The popup item is cast to Object so that Text is resolved at run time.
        Assert.Equal("Office", DirectCast(userControlPopupMenu.PopupMenu(3), Object).Text)
        Assert.Equal(6, Contacts.Count)
        Assert.Equal("1.0", Registry.GetValue(Device.Key & "\Config", "Version", ""))
        ' Closing the form keeps it from carrying over into the next test in the collection.
        oForm.Close()
    End Sub

    <Fact>
    Public Sub OnlyAKnownPublisherPasses()
        For Each iPublisher As Integer In {1, 2, 3}
            Device.Install(iPublisher)
            Assert.True(Publisher.ValidatePublisher())
        Next
        ' Publishers 1 to 3 pass, and the next value up is rejected.
        Device.Install(4)
        Assert.False(Publisher.ValidatePublisher())
    End Sub

    <Fact>
    Public Sub AMissingPublisherShowsTheRegistryMessageAndStops()
        Device.Install(0)
        ' The default form instance is shown, as at a real start, and not a new form.
        Dim oForm As formQuickDial = QuickDial.My.MyProject.Forms.formQuickDial
        Device.Answer(DialogResult.OK, Sub() oForm.Show())
        Assert.Equal({"TalroNix QuickDial"}, Device.Dialogs)
        ' An empty client area and no license file show that startup stopped after the message and
        ' went no further.
        Assert.Equal(0, oForm.PanelClientArea.Controls.Count)
        Assert.False(File.Exists(Device.LicenseFile))
    End Sub
End Class
