' Holds shared, process-wide dialing state: the number to call, the selected contact and the
' search mode. Dial checks PhoneInUse before it places a call through the Windows Mobile telephony
' API. Dial passes PhoneNumber as it stands, so callers set it first.
Imports Microsoft.WindowsMobile.PocketOutlook
Imports Microsoft.WindowsMobile.Telephony.Phone

Public Class Phone
    ''' <summary>
    ''' Read from Settings once, when the class first loads; a later change to that setting doesn't
    ''' reach this field unless it is assigned again.
    ''' </summary>
    Public Shared SearchType As SearchTypes = Settings.DefaultSearchType

    Private Shared sPhoneNumber As String = Nothing
    Public Shared Property PhoneNumber() As String
        Get
            Return sPhoneNumber
        End Get
        Set(ByVal value As String)
            sPhoneNumber = value
        End Set
    End Property

    Private Shared iSelectedContactId As Microsoft.WindowsMobile.PocketOutlook.ItemId
    Public Shared Property SelectedContactId() As Microsoft.WindowsMobile.PocketOutlook.ItemId
        Get
            Return iSelectedContactId
        End Get
        Set(ByVal value As Microsoft.WindowsMobile.PocketOutlook.ItemId)
            iSelectedContactId = value
        End Set
    End Property

    Public Shared Sub Dial()
        Dim oPhone As New Microsoft.WindowsMobile.Telephony.Phone
        Dim bInUse As Boolean

        bInUse = PhoneInUse()

        ' Talk is placed only when no call is active. Otherwise the third menu button is disabled.
        If bInUse = False Then
            oPhone.Talk(PhoneNumber)
        Else
            formQuickDial.PictureButtonMenu3.Enabled = False
        End If
        
    End Sub

    Public Shared Function PhoneInUse() As Boolean
        
        ' Any nonzero active call count, such as 1 or 2, makes the phone count as in use.
        If (Microsoft.WindowsMobile.Status.SystemState.PhoneActiveCallCount = 0) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Each value is fixed explicitly, so the numbers stay the same if members are reordered.
    ''' </summary>
    Public Enum SearchTypes As Integer
        SearchAll = 0
        Favourites = 1
        Keypad = 2
        PictureDial = 3
        Work = 4
        SpeedDial = 5
    End Enum
End Class
