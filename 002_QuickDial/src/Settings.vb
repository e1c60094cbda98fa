' Keeps the application's settings in shared fields, reads them from the registry under
' My.Resources.RegistryKeyname and writes them back there. Load must run before the properties
' hold stored values, and Save writes the current field values back. General options go in the
' \Config subkey. Each shortcut goes in its own subkey Shortcut1, Shortcut2 and so on. Booleans
' are stored as the strings "TRUE" and "FALSE", and enums as their integer values. Save also adds
' or removes the startup entry to match AutomaticStartup.
Imports Microsoft.Win32

Public Class Settings
    Private Shared m_MenuClicks As Boolean
    Private Shared m_SingleScroll As Boolean
    Private Shared m_DisplayNames As Boolean
    Private Shared m_AutomaticStartup As Boolean
    Private Shared m_DefaultSearchType As Phone.SearchTypes = Phone.SearchTypes.SearchAll
    Private Shared m_ShowNamesAs As Contacts.ShowAs = Contacts.ShowAs.FileAs
    ''' <summary>
    ''' Declared with upper bound 8, so the array has nine slots, 0 to 8; registry subkey Shortcut n
    ''' maps to slot n - 1.
    ''' </summary>
    Private Shared m_Shortcut(8) As Shortcuts.Shortcut
    Private Shared m_PreferredName As String
    ''' <summary>
    ''' A value of -1 means no version was stored, or the stored version could not be read; Load
    ''' sets this before it overwrites the stored version.
    ''' </summary>
    Private Shared m_Version As Int32 = -1
    Private Shared m_Publisher As Publisher.Name

#Region "Settings Access"
    Public Shared Property MenuClicks() As Boolean
        Get
            Return m_MenuClicks
        End Get
        Set(ByVal value As Boolean)
            m_MenuClicks = value
        End Set
    End Property

    Public Shared Property SingleScroll() As Boolean
        Get
            Return m_SingleScroll
        End Get
        Set(ByVal value As Boolean)
            m_SingleScroll = value
        End Set
    End Property

    Public Shared Property AutomaticStartup() As Boolean
        Get
            Return m_AutomaticStartup
        End Get
        Set(ByVal value As Boolean)
            m_AutomaticStartup = value
        End Set
    End Property

    Public Shared Property PreferredName() As String
        Get
            Return m_PreferredName
        End Get
        Set(ByVal value As String)
            m_PreferredName = value
        End Set
    End Property

    Public Shared Property ShowNamesAs() As Contacts.ShowAs
        Get
            Return m_ShowNamesAs
        End Get
        Set(ByVal value As Contacts.ShowAs)
            m_ShowNamesAs = value
        End Set
    End Property

    Public Shared Property Publisher() As Publisher.Name
        Get
            Return m_Publisher
        End Get
        Set(ByVal value As Publisher.Name)
            m_Publisher = value
        End Set
    End Property

#End Region

#Region "Loading and Saving"

    Public Shared Sub Load()
        Dim sKey As String = Nothing, sKeyFolder As String = "", iCounter As Integer = 0

        ' Publisher is read from the root key rather than \Config, and its number string is
        ' converted with CInt.
        sKey = Registry.GetValue(My.Resources.RegistryKeyname, "Publisher", "0")
        m_Publisher = CInt(sKey)

        'Get user's license key
        sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "ActivationKey", "")
        License.UserActivationKey = sKey

        Try
            ' A missing value yields "-1", and text that CInt cannot convert also ends as -1, so
            ' both cases are treated as a first run below.
            sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "Version", "-1")
            m_Version = CInt(sKey)
        Catch
            m_Version = -1
        End Try

        'No version exists (ie this is the first time the app has run)
        If m_Version = -1 Then
            License.CreateFile()
        End If

        Try
            ' The version is written after the first-run check, so the next Load finds a version;
            ' if MajorMinor fails, "1.0" is stored instead.
            Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "Version", Version.MajorMinor)
        Catch
            Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "Version", "1.0")
        End Try

        'Read remainder of settings
        sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "MenuClicks", "TRUE")
        ' Only the exact string "TRUE" gives True; if the whole \Config key is missing, GetValue
        ' returns Nothing instead of the default, which also gives False.
        m_MenuClicks = Bool(sKey)

        sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "DisplayNames", "TRUE")
        m_DisplayNames = Bool(sKey)

        Try
            sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "DefaultSearchType", "0")
            ' A numeric string converts to the enum member with that value, for example "0" gives
            ' value 0; text that cannot convert falls to SearchAll.
            m_DefaultSearchType = CType(sKey, Phone.SearchTypes)
        Catch ex As Exception
            m_DefaultSearchType = Phone.SearchTypes.SearchAll
        End Try

        Try
            sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "ShowNamesAs", "0")
            m_ShowNamesAs = CType(sKey, Contacts.ShowAs)
        Catch ex As Exception
            m_ShowNamesAs = Contacts.ShowAs.FileAs
        End Try

        sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "SingleScroll", "TRUE")
        m_SingleScroll = Bool(sKey)

        sKey = Registry.GetValue(My.Resources.RegistryKeyname & "\Config", "PreferredName", "Work")
        m_PreferredName = sKey

        'Shortcuts
        sKeyFolder = ""
        ' One Try covers the whole loop, so an exception on shortcut k leaves slot k and all later
        ' slots as they were before Load.
        Try
            For iCounter = 1 To My.Resources.MAX_SHORTCUTS Step 1
                sKeyFolder = My.Resources.RegistryKeyname & "\Shortcut" & iCounter.ToString

                m_Shortcut(iCounter - 1).Name = CType(Registry.GetValue(sKeyFolder, "Name", ""), String)
                m_Shortcut(iCounter - 1).CommandLine = CType(Registry.GetValue(sKeyFolder, "CommandLine", ""), String)
                m_Shortcut(iCounter - 1).IconResource = CType(Registry.GetValue(sKeyFolder, "IconResource", ""), String)
                m_Shortcut(iCounter - 1).IconResourceIndex = CType(Registry.GetValue(sKeyFolder, "IconResourceIndex", "0"), Integer)
                ' The icon is extracted from the resource path and index assigned just above, read
                ' back through the Shortcut property.
                m_Shortcut(iCounter - 1).Icon = TalroNix.WMLib.Graphics.ExtractAppIcon.ExtractIcon(Shortcut(iCounter - 1).IconResource, True, Shortcut(iCounter - 1).IconResourceIndex)
            Next iCounter
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Writes each value in the format Load parses, so a save followed by a load round-trips
    ''' booleans, enums and shortcut text.
    ''' </summary>
    Public Shared Sub Save()
        Dim iCounter As Integer = 0
        Dim sKeyFolder As String = "", sName As String = "", sCommandLine As String = ""

        'Save general settings
        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "MenuClicks", Bool(m_MenuClicks))
        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "DisplayNames", Bool(m_DisplayNames))
        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "SingleScroll", Bool(m_SingleScroll))
        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "DefaultSearchType", CType(m_DefaultSearchType, Integer))
        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "PreferredName", m_PreferredName)
        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "ShowNamesAs", CType(m_ShowNamesAs, Integer))

        'Save Shortcuts
        iCounter = 0
        sKeyFolder = ""
        sName = ""
        sCommandLine = ""
        For iCounter = 1 To My.Resources.MAX_SHORTCUTS
            sKeyFolder = My.Resources.RegistryKeyname & "\Shortcut" & iCounter.ToString
            sName = m_Shortcut(iCounter - 1).Name
            sCommandLine = m_Shortcut(iCounter - 1).CommandLine

            ' Unset names and command lines are stored as empty strings, so SetValue never
            ' receives Nothing for them.
            If sName = Nothing Then sName = ""
            If sCommandLine = Nothing Then sCommandLine = ""

            ' Each shortcut has its own Try, so a failed write shows a message naming that
            ' shortcut and the loop continues with the next one.
            Try
                Registry.SetValue(sKeyFolder, "Name", sName)
                Registry.SetValue(sKeyFolder, "CommandLine", sCommandLine)
                Registry.SetValue(sKeyFolder, "IconResource", m_Shortcut(iCounter - 1).IconResource)
                Registry.SetValue(sKeyFolder, "IconResourceIndex", m_Shortcut(iCounter - 1).IconResourceIndex.ToString)
            Catch ex As Exception
                MessageBox.Show("Unable to save shortcut to registry '" & m_Shortcut(iCounter - 1).Name & "'")
            End Try
        Next iCounter

        'Automatic start-up
        Select Case AutomaticStartup
            ' Every save syncs the startup entry keyed by My.Resources.PRODUCT: it is removed when
            ' AutomaticStartup is False and added when it is True.
            Case False
                TalroNix.WMLib.Shortcuts.StartUp.Remove(My.Resources.PRODUCT)
            Case True
                TalroNix.WMLib.Shortcuts.StartUp.Add(My.Resources.PRODUCT)
        End Select

    End Sub

    ''' <summary>
    ''' Resets slots 0 to MAX_SHORTCUTS - 1 to empty text, icon index 0 and Available False, but
    ''' leaves the registry alone until Save runs.
    ''' </summary>
    Public Shared Sub ClearShortcuts()
        Dim iCounter As Integer = 0
        Dim Shortcut As New Shortcuts.Shortcut

        'Set all shortcuts to available
        For iCounter = 1 To My.Resources.MAX_SHORTCUTS
            With Shortcut
                .Name = ""
                .CommandLine = ""
                .Available = False
                .IconResource = ""
                .IconResourceIndex = 0
            End With
            m_Shortcut(iCounter - 1) = Shortcut
        Next iCounter
    End Sub

    ''' <summary>
    ''' Inverse of Bool(String), used by Save.
    ''' </summary>
    Private Shared Function Bool(ByVal bBool As Boolean) As String
        If bBool Then
            Return "TRUE"
        Else
            Return "FALSE"
        End If
    End Function

    Private Shared Function Bool(ByVal sBool As String) As Boolean
        If sBool = "TRUE" Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "Settings"
    Public Shared Property DisplayNames() As Boolean
        Get
            Return m_DisplayNames
        End Get
        Set(ByVal value As Boolean)
            m_DisplayNames = value
        End Set
    End Property

    Public Shared Property DefaultSearchType() As Phone.SearchTypes
        Get
            Return m_DefaultSearchType
        End Get
        Set(ByVal value As Phone.SearchTypes)
            m_DefaultSearchType = value
        End Set
    End Property

    ''' <summary>
    ''' iID is a zero-based slot index into m_Shortcut; Load passes iCounter - 1 for registry subkey
    ''' Shortcut iCounter.
    ''' </summary>
    Public Shared Property Shortcut(ByVal iID As Object) As Shortcuts.Shortcut
        Get
            Return m_Shortcut(iID)
        End Get
        Set(ByVal value As Shortcuts.Shortcut)
            m_Shortcut(iID) = value
        End Set
    End Property

#End Region

End Class
