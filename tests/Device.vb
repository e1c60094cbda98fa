Imports Microsoft.Win32
Imports QuickDial

''' <summary>
''' Sets up the phone for a test as an install would, and answers the dialogs the program opens.
''' </summary>
Public Module Device
    Public Const Key As String = "HKEY_CURRENT_USER\Software\TalroNix\QuickDial"
    Public ReadOnly LicenseFile As String = "/windows/" & TalroNix.WMLib.Conversion.HexEncode("MSQD-PRODUCT-001", True).ToLower
    ''' <summary>Captions of the dialogs closed by Answer, in order.</summary>
    Public ReadOnly Dialogs As New List(Of String)

    Public Const ContactLines As String =
        "1	Adams, Anna	Anna	Adams	Acme	Favourites, SpeedDial	0101 111111	0101 222222	07700 900001	anna.png" & vbLf &
        "2	Baker, Ben	Ben	Baker		Work		0101 333333		" & vbLf &
        "3	Brown, Bella	Bella	Brown	Brown Ltd	Work, SpeedDial	0101 444444		07700 900003	" & vbLf &
        "4	Carter, Carl	Carl	Carter						" & vbLf &
        "5	Davies, Dana	Dana	Davies		Favourites, PictureDial			07700 900005	anna.png" & vbLf &
        "6	_Helpdesk			Acme	Work		0101 999999		" & vbLf
    ''' <summary>Four more contacts, with no categories, numbers or pictures.</summary>
    Public Const MoreContacts As String =
        "7	Evans, Eve	Eve	Evans						" & vbLf & "8	Fox, Fay	Fay	Fox						" & vbLf &
        "9	Green, Gil	Gil	Green						" & vbLf & "10	Hill, Hal	Hal	Hill						" & vbLf

    ''' <summary>
    ''' A fresh install: no settings or licence yet, the given publisher, a new device folder with
    ''' the given contacts and owner name.
    ''' </summary>
    Public Sub Install(Optional ByVal iPublisher As Integer = 1, Optional ByVal sContacts As String = ContactLines, Optional ByVal sOwner As String = "Jane Smith")
        ' A quit left by a test that ended the program would end the next dialog at once.
        Using oForm As New Form
            Answer(DialogResult.OK, Sub() oForm.ShowDialog())
        End Using
        Registry.CurrentUser.DeleteSubKeyTree("Software\TalroNix\QuickDial", False)
        If File.Exists(LicenseFile) Then
            File.SetAttributes(LicenseFile, FileAttributes.Normal)
            File.Delete(LicenseFile)
        End If
        If iPublisher > 0 Then Registry.SetValue(Key, "Publisher", iPublisher.ToString)
        ' As Settings.Load does at start-up, before the licence first reads the publisher's key.
        Settings.Publisher = iPublisher
        Dim sDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(sDir)
        Environment.SetEnvironmentVariable("WM_DEVICE_DIR", sDir)
        File.WriteAllText(DeviceFile("contacts.txt"), sContacts)
        File.WriteAllText(DeviceFile("state.txt"), "OwnerName=" & sOwner & vbLf)
        Using oPicture As New Bitmap(20, 30)
            oPicture.Save(DeviceFile("anna.png"))
        End Using
        Dialogs.Clear()
    End Sub

    Public Function DeviceFile(ByVal sName As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("WM_DEVICE_DIR"), sName)
    End Function

    ''' <summary>
    ''' Starts the program as formQuickDial.Main does in a new process, with no screens made yet,
    ''' and waits for the contacts.
    ''' </summary>
    Public Function Start() As formQuickDial
        QuickDial.My.MyProject.Forms.formQuickDial = Nothing
        For Each oType As Type In GetType(formQuickDial).Assembly.GetTypes()
            Dim oField = oType.GetField("panelInstance", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            If oField IsNot Nothing Then oField.SetValue(Nothing, Nothing)
        Next
        UserControl.Close(True)
        Dim oForm As formQuickDial = QuickDial.My.MyProject.Forms.formQuickDial
        oForm.Show()
        WaitFor(Function() QuickDial.Contacts.Count = File.ReadAllLines(DeviceFile("contacts.txt")).Count(Function(s) s.Contains(vbTab) AndAlso s.Split(vbTab)(1) <> ""))
        Return oForm
    End Function

    ''' <summary>Raises an event as the control's own On... method does, e.g. OnPaint.</summary>
    Public Sub Raise(ByVal oControl As Control, ByVal sMethod As String, ByVal oArgs As EventArgs)
        oControl.GetType().GetMethod(sMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {oArgs.GetType()}, Nothing).Invoke(oControl, {oArgs})
    End Sub

    ''' <summary>
    ''' A tap as a click gives it: a PictureButton takes the focus in its own OnMouseDown, any other
    ''' control through Select(); then the click.
    ''' </summary>
    Public Sub Tap(ByVal oControl As Control)
        Dim oMouse As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
        If TypeOf oControl Is TalroNix.PictureButton.PictureButton Then
            Raise(oControl, "OnMouseDown", oMouse)
            Raise(oControl, "OnMouseUp", oMouse)
        Else
            oControl.Select()
        End If
        Raise(oControl, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The screen shown in the client area.</summary>
    Public Function Screen(Of T)() As T
        Return QuickDial.My.MyProject.Forms.formQuickDial.PanelClientArea.Controls.OfType(Of T).First()
    End Function

    Public Sub WaitFor(ByVal bDone As Func(Of Boolean))
        Dim tEnd As Date = Date.Now.AddSeconds(10)
        Do Until bDone()
            If Date.Now > tEnd Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action. Each modal dialog it opens is handed once to oWork, which works it as a
    ''' user would, when it is a T; any other is closed with the result. Captions go to Dialogs.
    ''' </summary>
    Public Sub Answer(Of T As Form)(ByVal oResult As DialogResult, ByVal oAction As Action, Optional ByVal oWork As Action(Of T) = Nothing)
        Dim oSeen As New HashSet(Of Form)
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If oForm.Modal AndAlso oForm.Visible AndAlso oSeen.Add(oForm) Then
                                            Dialogs.Add(oForm.Text)
                                            If oWork IsNot Nothing AndAlso TypeOf oForm Is T Then
                                                oForm.BeginInvoke(oWork, oForm)
                                            Else
                                                oForm.DialogResult = oResult
                                            End If
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Try
            oAction()
        Finally
            oTimer.Dispose()
        End Try
    End Sub

    Public Sub Answer(ByVal oResult As DialogResult, ByVal oAction As Action)
        Answer(Of Form)(oResult, oAction)
    End Sub
End Module
