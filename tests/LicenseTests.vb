Imports Microsoft.Win32
Imports QuickDial

''' <summary>
''' This shares the QuickDial collection, so it never runs alongside other tests that reset the same
''' registry key and licence file.
''' </summary>
<Collection("QuickDial")>
Public Class LicenseTests

    ''' <summary>
    ''' The unregistered banner is a button on the main menu screen, so it can only be read while
    ''' that screen fills the client area.
    ''' </summary>
    Private Shared Function Banner(ByVal oForm As formQuickDial) As Control
        Return oForm.PanelClientArea.Controls.OfType(Of userControlMainMenu).First().PictureButtonUnregistered
    End Function

    <Fact>
    Public Sub TheBannerCountsDownAndOpensRegistrationWhichRefusesWrongKeys()
        Device.Install()
        Registry.SetValue(Device.Key & "\Config", "Version", "1.0")
        ' The licence is written as started three days ago and last checked yesterday with 2 days
        ' left. One day has passed since that check, so the banner shows 1.
        License.Write(Date.Today.AddDays(-3), Date.Today.AddDays(-1), 2)
        Dim oForm As formQuickDial = Device.Start()
        Assert.Equal("Unregistered. 1 day remaining.", Banner(oForm).Text)
        Dim sOwner As String = Nothing
        ' Every dialog other than formRegistration is closed with OK. That dismisses each error
        ' message so the loop can enter the next wrong key.
        Device.Answer(DialogResult.OK, Sub() Device.Tap(Banner(oForm)),
                      Sub(oRegistration As formRegistration)
                          sOwner = oRegistration.TextBoxUniqueID.Text
                          For i As Integer = 1 To 3
                              oRegistration.TextBoxActivationKey.Text = "WRONG"
                              oRegistration.MenuItemOK.PerformClick()
                          Next
                      End Sub)
        Assert.Equal("Jane Smith", sOwner)
        ' Dialogs first holds the registration dialog's own caption, then one error per wrong key,
        ' which gives four entries and explains the Skip(1).
        Assert.Equal(4, Device.Dialogs.Count)
        Assert.Equal({"Registration Error", "Registration Error", "Registration Error"}, Device.Dialogs.Skip(1))
        Assert.False(License.Registered)
        Assert.False(oForm.Visible)
    End Sub

    <Fact>
    Public Sub AnExpiredTrialOpensRegistrationByItselfAndCancelEnds()
        Device.Install(sOwner:="")
        Registry.SetValue(Device.Key & "\Config", "Version", "1.0")
        ' With zero days left, Start opens registration by itself. Passing Cancel means any other
        ' dialog is also closed with Cancel.
        License.Write(Date.Today, Date.Today, 0)
        Dim bOKEnabled As Boolean = True
        Device.Answer(DialogResult.Cancel, Sub() Device.Start(),
                      Sub(oDialog As formRegistration)
                          bOKEnabled = oDialog.MenuItemOK.Enabled
                          oDialog.MenuItemCancel.PerformClick()
                      End Sub)
        Assert.False(bOKEnabled)
        Assert.False(QuickDial.My.MyProject.Forms.formQuickDial.Visible)
    End Sub

    <Fact>
    Public Sub DaysLeftAreKeptWithinTheTrialAndLowerOnceADay()
        Device.Install()
        Dim iDays As New List(Of Integer)
        ' A written 10 is kept, 20 is brought down to 7 and -3 is raised to 0, so the count read
        ' back stays within 0 to 7.
        For Each iWritten As Integer In {10, 20, -3}
            License.Write(Date.Today, Date.Today, iWritten)
            iDays.Add(License.RemainingDays)
        Next
        Assert.Equal({10, 7, 0}, iDays)
        ' With 7 days last checked yesterday, the first read lowers the count to 6. A second read
        ' on the same day leaves it at 6.
        License.Write(Date.Today.AddDays(-5), Date.Today.AddDays(-1), 7)
        Assert.Equal(6, CInt(License.RemainingDays))
        Assert.Equal(6, CInt(License.RemainingDays))
        File.SetAttributes(Device.LicenseFile, FileAttributes.Normal)
        File.Delete(Device.LicenseFile)
        ' Once the licence file is deleted, RemainingDays returns -999 and shows exactly one
        ' dialog, which Answer closes with OK.
        Device.Answer(DialogResult.OK, Sub() iDays.Add(License.RemainingDays))
        Assert.Equal(-999, iDays.Last())
        Assert.Single(Device.Dialogs)
    End Sub

    <Fact>
    Public Sub TheLicenceNameIsTheOwnerNameCutToItsEnds()
        ' For the three named publishers, a twelve-letter owner keeps its first five and last five
        ' letters: "ABCDE" plus "HIJKL". Publisher 0 gives a single space.
        Device.Install(sOwner:="ABCDEFGHIJKL")
        Dim sNames As New List(Of String)
        For Each oPublisher As Publisher.Name In {Publisher.Name.Handango, Publisher.Name.PocketGear, Publisher.Name.Chillingo, 0}
            Settings.Publisher = oPublisher
            sNames.Add(Publisher.CDUI_UsedForLicense())
        Next
        Assert.Equal({"ABCDEHIJKL", "ABCDEHIJKL", "ABCDEHIJKL", " "}, sNames)
        ' Rewriting state.txt changes the result on the next call, so the owner name is read again
        ' each time. The four-letter "Jane" comes back whole.
        File.WriteAllText(Device.DeviceFile("state.txt"), "OwnerName=Jane" & vbLf)
        Settings.Publisher = Publisher.Name.Handango
        Assert.Equal("Jane", Publisher.CDUI_UsedForLicense())
    End Sub

    <Fact>
    Public Sub SettingsSavedToTheRegistryLoadBack()
        Device.Install()
        Settings.Load()
        Settings.MenuClicks = False
        Settings.DisplayNames = False
        Settings.SingleScroll = False
        Settings.DefaultSearchType = Phone.SearchTypes.Keypad
        Settings.ShowNamesAs = Contacts.ShowAs.FirstNameOnly
        Settings.PreferredName = "Office"
        Settings.Shortcut(8) = New Shortcuts.Shortcut With {.Name = "Nine", .CommandLine = "/bin/true", .IconResource = "/bin/true", .IconResourceIndex = 2}
        Settings.Save()
        ' MenuClicks and PreferredName are changed and the shortcuts cleared before Load, so the
        ' asserted values must come from what Save wrote to the registry.
        Settings.MenuClicks = True
        Settings.PreferredName = "Work"
        Settings.ClearShortcuts()
        Settings.Load()
        Assert.Equal({False, False, False}, {Settings.MenuClicks, Settings.DisplayNames, Settings.SingleScroll})
        Assert.Equal(Phone.SearchTypes.Keypad, Settings.DefaultSearchType)
        Assert.Equal(Contacts.ShowAs.FirstNameOnly, Settings.ShowNamesAs)
        Assert.Equal("Office", Settings.PreferredName)
        Assert.Equal({"Nine", "/bin/true", "/bin/true"}, {Settings.Shortcut(8).Name, Settings.Shortcut(8).CommandLine, Settings.Shortcut(8).IconResource})
        Assert.Equal(2, Settings.Shortcut(8).IconResourceIndex)
    End Sub
End Class
