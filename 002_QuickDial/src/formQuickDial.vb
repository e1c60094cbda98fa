' Entry form whose Load handler prepares the app before use, with Main running the default form
' instance. Loading stops and the app exits if publisher validation fails. Otherwise settings
' load, the main menu control opens, and contacts are read on a thread-pool thread while the popup
' menu is set up. The picture buttons hand their clicks to ApplicationButton.
Imports System
Imports System.Windows.Forms
Imports System.Threading
Imports TalroNix.WMLib
Imports Microsoft.WindowsMobile.PocketOutlook
Imports Microsoft.WindowsMobile.Status
Imports Microsoft.WindowsCE.Forms

Public Class formQuickDial

  Private Shared panelInstance As formQuickDial

  ''' <summary>
  ''' Keeps its own lazily created instance, separate from the My.Forms instance that Main runs.
  ''' </summary>
  Private Shared Function GetInstance() As formQuickDial
    If (panelInstance Is Nothing) Then
      panelInstance = New formQuickDial
    End If
    Return panelInstance
  End Function

  Public Shared Sub Main()
    Application.Run(My.Forms.formQuickDial)
  End Sub

  Private Shared bContactsLoaded = False

  Private Sub MainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Log.Delete(My.Resources.PRODUCT)

    If Not Publisher.ValidatePublisher() Then
      MessageBox.Show("A problem has been found with the QuickDial registry settings. Please " & _
                      "reinstall.", "TalroNix QuickDial", MessageBoxButtons.OK, _
                      MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
      Application.Exit()
      Exit Sub
    End If

    Settings.Load()
    ' Settings must load before this line so that the search type is the saved default.
    Phone.SearchType = Settings.DefaultSearchType

    UserControl.Open(UserControl.Control.MainMenu)

    'Start setting up contacts in another thread. Exceptions must be handled within ReadContacts.
    ThreadPool.QueueUserWorkItem(AddressOf Contacts.ReadContacts)

    ' Runs while ReadContacts may still be working, so it cannot rely on the contacts being
    ' loaded.
    userControlPopupMenu.SetupPopupMenu()

    Dim os As New OutlookSession
    os.Dispose()

  End Sub

  Private Sub Contacts_ListChanged(ByVal sender As Object, _
            ByVal e As System.EventArgs)
  End Sub

#Region "PictureButton Methods"
  Private Sub PictureButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            PictureButtonMenu1.Click, PictureButtonMenu1.DoubleClick
    ApplicationButton.Button1_Click()
  End Sub

  Private Sub PictureButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            PictureButtonMenu2.Click
    ApplicationButton.Button2_Click()
  End Sub

  Private Sub PictureButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            PictureButtonMenu3.Click
    ApplicationButton.Button3_Click()
  End Sub
#End Region

  Protected Overrides Sub OnHelpRequested(ByVal HelpEvent As System.Windows.Forms.HelpEventArgs)
    Help.ShowHelp(Me, My.Resources.HELP_FILE)
    MyBase.OnHelpRequested(HelpEvent)
  End Sub


End Class
