' Keeps an in-memory copy of the Pocket Outlook contacts and splits it into four category sets
' (Favourites, Work, PictureDial, SpeedDial). Each list has a table giving its first position for
' every leading character in IndexString. ReadContacts fills all five lists from an
' OutlookSession, then calls Contacts.ReIndex, which rebuilds its own table and those of the four
' sets. FindContacts walks the main, Favourites or Work list through the shared m_Position cursor
' and GetNextContact, passing matches to UserControlSelectContact. Save writes category changes
' chosen in userControlSettings back to Outlook, refills the four sets from those selections and
' reindexes, and any Add or Clear needs a ReIndex before the tables are used again.
Imports Microsoft.WindowsMobile.PocketOutlook
Imports TalroNix.WMLib
Public Class Contacts

#Region "Category Update Status"
  ''' <summary>
  ''' Marks what Save must do to a record's Outlook categories. Records loaded by ReadContacts start
  ''' as NoChange; Save writes back only Add or Remove entries, then drops Remove entries from the
  ''' rebuilt sets.
  ''' </summary>
  Public Enum CategoryUpdateStatus
    NoChange = 1
    Add = 2
    Remove = 3

  End Enum
#End Region

#Region "Show As"
  Public Enum ShowAs
    FileAs = 0
    FirstNameLastName = 1
    FirstNameOnly = 2
  End Enum
#End Region

#Region " Contact Structure"
  ''' <summary>
  ''' One contact as held in memory. ItemID is what Save and the PictureDial and SpeedDial
  ''' reindexing use to reopen the Outlook contact. The four flags are set only on main-list
  ''' records, and Picture is filled only for PictureDial and SpeedDial records.
  ''' </summary>
  Structure ContactRecord
    Public FileAs As String
    Public FirstName As String
    Public LastName As String
    Public ItemID As ItemId
    Public PictureAvailable As Boolean
    Public CategoryUpdateStatus As CategoryUpdateStatus
    Public Favourite As Boolean
    Public Work As Boolean
    Public PictureDial As Boolean
    Public SpeedDial As Boolean
    Public Picture As Bitmap
  End Structure
#End Region

#Region "Member Variables"
  ''' <summary>
  ''' Main list of every contact with a non-blank FileAs, stored boxed in an ArrayList in the order
  ''' the Outlook items enumerate.
  ''' </summary>
  Private Shared m_Contact As New ArrayList
  ''' <summary>
  ''' One slot per IndexString character, holding the list position of the first contact whose
  ''' FileAs starts with that character, or -1 when none does; valid only after ReIndex.
  ''' </summary>
  Private Shared m_Index(Contacts.IndexString.Length) As Integer
  ''' <summary>
  ''' Cursor shared by FindContacts and GetNextContact. FindContacts sets the start, and each
  ''' GetNextContact call reads the entry here and advances by one, in whichever list
  ''' Phone.SearchType selects.
  ''' </summary>
  Private Shared m_Position As Integer = -1
  Private Shared m_SelectedContact As Integer = 0
  Private Shared m_SearchString As String = ""
#End Region

#Region "Properties"
  Public Shared ReadOnly Property Count() As Integer
    Get
      Return m_Contact.Count

    End Get
  End Property

  ''' <summary>
  ''' The setter replaces the record at a list position; if FileAs changes, ReIndex must run before
  ''' Index is trusted again.
  ''' </summary>
  Public Shared Property Contact(ByVal iIndex) As ContactRecord
    Get
      Return m_Contact.Item(iIndex)
    End Get
    Set(ByVal Value As ContactRecord)
      m_Contact.Item(iIndex) = Value
    End Set
  End Property

  ''' <summary>
  ''' Maps the first character of sString to its slot in IndexString and returns the stored
  ''' position, e.g. "SMITH" gives "S", slot 18, so m_Index(18). No upper-casing is done here, so
  ''' callers pass upper-case text, as SearchString returns.
  ''' </summary>
  Public Shared ReadOnly Property Index(ByVal sString As String) As Integer
    Get
      ' Return the index, based on character passed
      Dim i As Integer
      Dim sChar As String
      sChar = sString.Substring(0, 1)
      i = Contacts.IndexString.IndexOf(sChar)

      Return m_Index(i)

    End Get
  End Property

  ''' <summary>
  ''' Setting swaps in a whole new list; the index tables stay as they were until ReIndex runs.
  ''' </summary>
  Public Shared Property AllContacts() As ArrayList
    Get
      Return m_Contact
    End Get
    Set(ByVal Value As ArrayList)
      m_Contact = Value
    End Set
  End Property

#End Region

#Region "Indexing"

  ''' <summary>
  ''' Rebuilds m_Index in one pass over the main list, keeping only the first position seen per
  ''' leading character, then reindexes the category sets. For ["Adams","Baker","Brown"], slot 0 (A)
  ''' gets 0 and slot 1 (B) gets 1, since Brown finds slot 1 already set. FindContacts relies on
  ''' entries with the same leading character lying next to each other.
  ''' </summary>
  Public Shared Sub ReIndex()
    ' Index allows you to find the first entry for a letter in the list displayed
    Dim i As Integer = 0
    Dim PosOfChar As Integer = 0
    Dim bInvalidCharAdded As Boolean = False
    Dim oContact As ContactRecord
    ' Every slot starts at -1, so characters with no contact read as absent.
    For i = 1 To Contacts.IndexString.Length
      m_Index(i - 1) = -1

    Next

    For i = 1 To m_Contact.Count
      oContact = m_Contact(i - 1)
      ' Store original position:
      PosOfChar = IndexPosition(oContact.FileAs)

      ' A FileAs whose first character is not in IndexString is left out of the table; the heading
      ' line is logged once per pass, then each such name.
      If PosOfChar = -1 Then
        If bInvalidCharAdded = False Then
          bInvalidCharAdded = True
          TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, "Contacts not indexed (invalid character)")
        End If
        TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, oContact.FileAs)
      ElseIf m_Index(PosOfChar) = -1 Then
        m_Index(PosOfChar) = i - 1
      End If

    Next
    ' Reindex other contact sets
    Favourites.ReIndex()
    Work.ReIndex()
    ' PictureDial and SpeedDial also reopen each indexed Outlook contact during their reindex, so
    ' this step reloads their pictures and display names.
    PictureDial.ReIndex()
    SpeedDial.ReIndex()
  End Sub

#End Region

  ''' <summary>
  ''' Empties only the main list; the category sets and the index table are untouched until their
  ''' own Clear or ReIndex.
  ''' </summary>
  Public Shared Sub Clear()

    m_Contact.Clear()

  End Sub

  ''' <summary>
  ''' Appends without reindexing, so Index ignores the new record until ReIndex runs.
  ''' </summary>
  Public Shared Sub Add(ByVal oContact As ContactRecord)

    m_Contact.Add(oContact)

  End Sub

#Region "Index String Property"
  ''' <summary>
  ''' The 37 characters a FileAs may start with to be indexed. Its length also sizes every m_Index
  ''' table, and IndexPosition returns a position within it.
  ''' </summary>
  Public Shared ReadOnly Property IndexString() As String
    Get
      Return "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890?"
    End Get
  End Property
#End Region

#Region "Search String Property"
  ''' <summary>
  ''' The getter upper-cases the stored text, so FindContacts' comparisons against FileAs.ToUpper
  ''' ignore case; the stored value keeps the case it was set with.
  ''' </summary>
  Public Shared Property SearchString() As String
    Get
      Return m_SearchString.ToUpper

    End Get
    Set(ByVal Value As String)
      m_SearchString = Value
    End Set
  End Property
#End Region

#Region "Read Contacts from Outlook"
  ''' <summary>
  ''' Rebuilds every list from Outlook. The Object parameter is not read; it gives the Sub the shape
  ''' of a WaitCallback. All five lists are cleared first, and each contact goes into every category
  ''' set its Categories names, then into the main list with matching flags. ReIndex runs once at
  ''' the end, and the session is disposed last.
  ''' </summary>
  Public Shared Sub ReadContacts(ByVal stateInfo As Object)
    Dim bIsFavourite, bIsPictureDial, bIsWork, bIsSpeedDial As Boolean
    Dim osOutlookSession As OutlookSession
    ' The record variables are reused for every item; ArrayList.Add boxes a copy, so records
    ' already stored are not changed by later assignments.
    Dim dcNewContact As New ContactRecord
    Dim dcNewFavourite As New ContactRecord
    Dim dcNewPictureDial As New ContactRecord
    Dim citems As Object
    Dim itmItem As Microsoft.WindowsMobile.PocketOutlook.Contact
    Dim dcNewWork As New ContactRecord
    Dim dcNewSpeedDial As New ContactRecord


    bIsFavourite = False
    bIsPictureDial = False
    bIsWork = False
    bIsSpeedDial = False

    osOutlookSession = New OutlookSession()
    ' Held as Object so the For Each below can cast each item to a PocketOutlook Contact.
    citems = osOutlookSession.Contacts.Items

    m_Contact.Clear()
    Favourites.Clear()
    Work.Clear()
    PictureDial.Clear()
    SpeedDial.Clear()

    For Each itmItem In citems
      bIsFavourite = False
      bIsPictureDial = False
      bIsWork = False
      bIsSpeedDial = False


      ' Blank-FileAs contacts are only logged, never stored, which also keeps IndexPosition from
      ' taking the first character of an empty string.
      If itmItem.FileAs = "" Then
        ' Outlook will bamboozle the user if this value is blank

        TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, "Contacts not added - FileAs field blank:")
        TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, itmItem.FirstName & " " & itmItem.LastName)
      Else
        ' Each category test is independent, so one contact can land in several sets as well as in
        ' the main list.
        If itmItem.Categories.IndexOf(My.Resources.CATEGORY_FAVOURITES) >= 0 Then
          ' Favourite Contact
          dcNewFavourite.ItemID = itmItem.ItemId
          dcNewFavourite.FileAs = itmItem.FileAs
          dcNewFavourite.FirstName = itmItem.FirstName
          dcNewFavourite.LastName = itmItem.LastName
          dcNewFavourite.CategoryUpdateStatus = Contacts.CategoryUpdateStatus.NoChange

          Favourites.Add(dcNewFavourite)

          bIsFavourite = True
        End If
        If itmItem.Categories.IndexOf(My.Resources.CATEGORY_PICTUREDIAL) >= 0 Then
          ' Picture Contact
          dcNewPictureDial.ItemID = itmItem.ItemId
          dcNewPictureDial.FileAs = itmItem.FileAs
          dcNewPictureDial.CategoryUpdateStatus = Contacts.CategoryUpdateStatus.NoChange
          ' PictureDial shows a single name: FirstName, or FileAs when FirstName is empty;
          ' LastName is not copied for this set.
          dcNewPictureDial.FirstName = IIf(itmItem.FirstName <> "", itmItem.FirstName, itmItem.FileAs)
          dcNewPictureDial.Picture = itmItem.Picture

          PictureDial.Add(dcNewPictureDial)
          bIsPictureDial = True
        End If
        If itmItem.Categories.IndexOf(My.Resources.CATEGORY_WORK) >= 0 Then
          ' Work Contact
          dcNewWork.ItemID = itmItem.ItemId
          dcNewWork.FileAs = itmItem.FileAs
          dcNewWork.FirstName = itmItem.FirstName
          dcNewWork.LastName = itmItem.LastName
          dcNewWork.CategoryUpdateStatus = Contacts.CategoryUpdateStatus.NoChange
          Work.Add(dcNewWork)
          bIsWork = True
        End If

        If itmItem.Categories.IndexOf(My.Resources.CATEGORY_SPEEDDIAL) >= 0 Then
          ' Speed Dial Contact
          dcNewSpeedDial.ItemID = itmItem.ItemId
          dcNewSpeedDial.FileAs = itmItem.FileAs
          dcNewSpeedDial.FirstName = itmItem.FirstName
          dcNewSpeedDial.LastName = itmItem.LastName
          dcNewSpeedDial.CategoryUpdateStatus = Contacts.CategoryUpdateStatus.NoChange
          SpeedDial.Add(dcNewSpeedDial)
          bIsSpeedDial = True
        End If

        dcNewContact.ItemID = itmItem.ItemId
        dcNewContact.FileAs = itmItem.FileAs
        dcNewContact.FirstName = itmItem.FirstName
        dcNewContact.LastName = itmItem.LastName
        ' Only a yes/no is kept for the main list; the bitmap itself is not stored here.
        dcNewContact.PictureAvailable = itmItem.Picture IsNot Nothing
        dcNewContact.CategoryUpdateStatus = Contacts.CategoryUpdateStatus.NoChange
        dcNewContact.Favourite = bIsFavourite
        dcNewContact.PictureDial = bIsPictureDial
        dcNewContact.Work = bIsWork
        dcNewContact.SpeedDial = bIsSpeedDial

        m_Contact.Add(dcNewContact)
      End If
    Next
    ' Runs once after all items are loaded, since ReIndex also rebuilds the four category tables.
    ReIndex()

    osOutlookSession.Dispose()

  End Sub
#End Region

#Region "Index Position"
  ''' <summary>
  ''' Returns the slot of the upper-cased first character of sFileAs in IndexString, or -1 when that
  ''' character is not listed; "brown" gives "B", slot 1, and "#1" gives -1. An empty sFileAs makes
  ''' Substring throw, which ReadContacts avoids by skipping blank FileAs values.
  ''' </summary>
  Public Shared Function IndexPosition(ByVal sFileAs As String) As Integer
    Dim iPos As Integer
    Dim sChar As String = Nothing

    iPos = 0
    sChar = sFileAs.Substring(0, 1).ToUpper
    iPos = IndexString.IndexOf(sChar)

    Return iPos

  End Function
#End Region

#Region "Find Contacts"
  ''' <summary>
  ''' Passes matching contacts to UserControlSelectContact.Add, reading the list chosen by
  ''' Phone.SearchType through GetNextContact. An empty search lists everything, a leading "?"
  ''' matches the rest anywhere in FileAs, and any other text matches FileAs prefixes from the
  ''' indexed first entry for its first character.
  ''' </summary>
  Public Shared Sub FindContacts()
    Dim bEnd As Boolean
    Dim bFound As Boolean = False
    Dim cThis As ContactRecord
    Dim sSearch As String = SearchString

    cThis = New ContactRecord
    ' Every search starts at the top of the list unless the prefix case moves it.
    m_Position = 0

    ' An empty list has no entry at position 0 for GetNextContact to read, so nothing is listed.
    Select Case Phone.SearchType
      Case Phone.SearchTypes.SearchAll
        If m_Contact.Count = 0 Then Exit Sub
      Case Phone.SearchTypes.Favourites
        If Favourites.Count = 0 Then Exit Sub
      Case Phone.SearchTypes.Work
        If Work.Count = 0 Then Exit Sub
    End Select

    ' Cases are tried in order, so an empty string stops at the first case and the Substring in
    ' the second case never sees "".
    Select Case True
      Case sSearch = ""
        ' No search string - list every contact
        Do
          cThis = GetNextContact(bEnd)
          UserControlSelectContact.Add(cThis, cThis.ItemID)
        Loop Until bEnd

      ' "?OW" becomes "OW", which matches "BROWN" anywhere in the upper-cased FileAs.
      Case sSearch <> "" And sSearch.Substring(0, 1) = "?"
        ' Search anywhere in the name
        sSearch = sSearch.Substring(1)
        Do
          cThis = GetNextContact(bEnd)
          If cThis.FileAs.ToUpper.IndexOf(sSearch) >= 0 Then
            UserControlSelectContact.Add(cThis, cThis.ItemID)
          End If
        Loop Until bEnd

      Case sSearch <> ""
        ' Start at the first entry for the letter
        Select Case Phone.SearchType
          Case Phone.SearchTypes.SearchAll
            ' The start comes from the chosen list's table; -1 means no entry begins with that
            ' character, and nothing is listed.
            m_Position = Index(sSearch)
          Case Phone.SearchTypes.Favourites
            m_Position = Favourites.Index(sSearch)
          Case Phone.SearchTypes.Work
            m_Position = Work.Index(sSearch)
        End Select

        If m_Position > -1 Then
          ' Entries are read until the first non-match after a match, since matches are expected
          ' to be adjacent. For "BR" over ["Adams","Baker","Brown","Cole"] the start is 1: Baker
          ' is skipped, Brown is added, and Cole ends the loop.
          Do
            cThis = GetNextContact(bEnd)
            If cThis.FileAs.ToUpper.StartsWith(sSearch) Then
              UserControlSelectContact.Add(cThis, cThis.ItemID)
              bFound = True
            ElseIf bFound Then
              Exit Do
            End If
          Loop Until bEnd
        End If

    End Select

  End Sub

  ''' <summary>
  ''' Returns the record at m_Position in the list Phone.SearchType selects and advances the cursor.
  ''' bEnd is set to True only when the record read is the last one and is never set back to False
  ''' here, so FindContacts passes a local that starts False.
  ''' </summary>
  Private Shared Function GetNextContact(ByRef bEnd) As ContactRecord
    Dim cThis As New ContactRecord

    Select Case Phone.SearchType
      Case Phone.SearchTypes.SearchAll
        If (m_Position) = m_Contact.Count - 1 Then
          bEnd = True
        End If
        cThis = m_Contact(m_Position)

      Case Phone.SearchTypes.Favourites
        If (m_Position) = Favourites.Count - 1 Then
          bEnd = True
        End If
        cThis = Favourites.Contact(m_Position)

      Case Phone.SearchTypes.Work
        If (m_Position) = Work.Count - 1 Then
          bEnd = True
        End If
        cThis = Work.Contact(m_Position)

    End Select

    ' Increment Position
    m_Position += 1


    Return cThis

  End Function

#End Region

#Region "Save Changes"

  ''' <summary>
  ''' Runs in two passes. First, each changed selection in userControlSettings whose Outlook
  ''' categories actually differ is opened by ItemID, rewritten and updated in Outlook. Then the
  ''' four sets are refilled from the same selections without the Remove entries, and ReIndex
  ''' rebuilds the tables. Kept entries still carry their Add status in the rebuilt sets.
  ''' </summary>
  Public Shared Sub Save()
    Dim i As Integer = 0
    Dim dcContact As ContactRecord
    Dim oCon As Microsoft.WindowsMobile.PocketOutlook.Contact


    ' Check if any contacts add/removed from cetegories
    ' Loop through favourites
    For i = 1 To userControlSettings.SelectedFavourites.Count
      dcContact = userControlSettings.SelectedFavourites(i - 1)

      ' NoChange records are skipped without opening the Outlook contact.
      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.NoChange Then

        ' Open up the contact
        oCon = New Microsoft.WindowsMobile.PocketOutlook.Contact(dcContact.ItemID)

        ' Update is called only when Outlook does not already reflect the change, so no write
        ' leaves the categories as they were.
        If CategoriesNeedsUpdating(oCon.Categories, dcContact, My.Resources.CATEGORY_FAVOURITES) Then

          oCon.Categories = UpdateCategories(oCon.Categories, dcContact, My.Resources.CATEGORY_FAVOURITES)

          oCon.Update()
        End If

      End If
    Next

    ' Loop through picture dial
    For i = 1 To userControlSettings.SelectedPictureDial.Count
      dcContact = userControlSettings.SelectedPictureDial(i - 1)

      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.NoChange Then

        ' Open up the contact
        oCon = New Microsoft.WindowsMobile.PocketOutlook.Contact(dcContact.ItemID)

        If CategoriesNeedsUpdating(oCon.Categories, dcContact, My.Resources.CATEGORY_PICTUREDIAL) Then

          oCon.Categories = UpdateCategories(oCon.Categories, dcContact, My.Resources.CATEGORY_PICTUREDIAL)

          oCon.Update()
        End If

      End If
    Next


    ' Loop through work
    For i = 1 To userControlSettings.SelectedWork.Count
      dcContact = userControlSettings.SelectedWork(i - 1)

      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.NoChange Then

        ' Open up the contact
        oCon = New Microsoft.WindowsMobile.PocketOutlook.Contact(dcContact.ItemID)

        If CategoriesNeedsUpdating(oCon.Categories, dcContact, My.Resources.CATEGORY_WORK) Then

          oCon.Categories = UpdateCategories(oCon.Categories, dcContact, My.Resources.CATEGORY_WORK)

          oCon.Update()
        End If

      End If
    Next

    ' Loop through speed dial
    For i = 1 To userControlSettings.SelectedSpeedDial.Count
      dcContact = userControlSettings.SelectedSpeedDial(i - 1)

      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.NoChange Then

        ' Open up the contact
        oCon = New Microsoft.WindowsMobile.PocketOutlook.Contact(dcContact.ItemID)

        If CategoriesNeedsUpdating(oCon.Categories, dcContact, My.Resources.CATEGORY_SPEEDDIAL) Then

          oCon.Categories = UpdateCategories(oCon.Categories, dcContact, My.Resources.CATEGORY_SPEEDDIAL)

          oCon.Update()
        End If

      End If
    Next


    ' Now clear and read in again
    Favourites.Clear()
    PictureDial.Clear()
    Work.Clear()
    SpeedDial.Clear()

    ' Loop through favourites
    For i = 1 To userControlSettings.SelectedFavourites.Count
      dcContact = userControlSettings.SelectedFavourites(i - 1)

      ' Add and NoChange entries are kept; Remove entries leave the in-memory set, matching the
      ' category just taken off in Outlook.
      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.Remove Then
        Favourites.Add(userControlSettings.SelectedFavourites(i - 1))
      End If

    Next

    ' Loop through picture dial
    For i = 1 To userControlSettings.SelectedPictureDial.Count
      dcContact = userControlSettings.SelectedPictureDial(i - 1)

      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.Remove Then
        PictureDial.Add(userControlSettings.SelectedPictureDial(i - 1))
      End If

    Next

    'Loop through work
    For i = 1 To userControlSettings.SelectedWork.Count
      dcContact = userControlSettings.SelectedWork(i - 1)

      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.Remove Then
        Work.Add(userControlSettings.SelectedWork(i - 1))
      End If
    Next

    'Loop through speed dial
    For i = 1 To userControlSettings.SelectedSpeedDial.Count
      dcContact = userControlSettings.SelectedSpeedDial(i - 1)

      If dcContact.CategoryUpdateStatus <> CategoryUpdateStatus.Remove Then
        SpeedDial.Add(userControlSettings.SelectedSpeedDial(i - 1))
      End If
    Next

    ' Rebuilds the main table and the four category tables from the refilled sets.
    ReIndex()

  End Sub
#End Region

#Region "CategoriesNeedsUpdating"
  ''' <summary>
  ''' Returns True when Save has something to write: Add only when QuickDialCategory is not yet in
  ''' the string, Remove only when it is. NoChange falls through to True, but Save never calls this
  ''' for NoChange records. Declared without As, so the result is an Object holding a Boolean.
  ''' </summary>
  Private Shared Function CategoriesNeedsUpdating(ByVal OutlookCategories As String, ByVal QuickDialContact As ContactRecord, ByVal QuickDialCategory As String)

    CategoriesNeedsUpdating = False

    Dim iPos As Integer = 0

    ' Check what status is. DO we need to add or remove the category
    Select Case QuickDialContact.CategoryUpdateStatus
      Case CategoryUpdateStatus.Add
        iPos = OutlookCategories.IndexOf(QuickDialCategory)

        If iPos >= 0 Then Return False

        'Outlook category - needs to be added

      Case CategoryUpdateStatus.Remove
        ' Only remove if the category is present in the list
        iPos = OutlookCategories.IndexOf(QuickDialCategory)

        If iPos = -1 Then Return False

    End Select

    Return True

  End Function
#End Region

#Region "Update Categories"
  ''' <summary>
  ''' Splits the comma-separated category string, trims each entry, and drops empty entries and, for
  ''' Remove, QuickDialCategory. For Add it appends QuickDialCategory, then joins with ", ". Trace:
  ''' "Business, Favourites" with Remove "Favourites" becomes "Business, Favourites,", yields
  ''' "Business" then "Favourites" (dropped), the join gives ", Business", and Substring(2) returns
  ''' "Business".
  ''' </summary>
  Private Shared Function UpdateCategories(ByVal OutlookCategories As String, ByVal QuickDialContact As ContactRecord, ByVal QuickDialCategory As String)

    ' Entries go in slots 1 to iItems; slot 0 is not used.
    Dim sSplitArray(64) As String
    Dim iItems As Integer = 0
    Dim i As Integer
    Dim iPos As Integer = 0
    Dim sThis As String

    i = 0

    ' The trailing comma lets every entry, including the last, be cut off at a comma by the same
    ' loop.
    OutlookCategories = OutlookCategories & ","

    While OutlookCategories <> ""
      iPos = OutlookCategories.IndexOf(",")

      sThis = OutlookCategories.Substring(0, iPos).Trim

      ' Consumes the entry and its comma, so the loop ends with OutlookCategories empty, ready to
      ' serve as the join buffer below.
      OutlookCategories = OutlookCategories.Substring(iPos + 1)

      ' An empty entry, such as the one an empty categories string gives, is not kept
      If sThis = "" Then Continue While

      If QuickDialContact.CategoryUpdateStatus = CategoryUpdateStatus.Remove Then
        If sThis = QuickDialCategory Then
          ' this element is going to be removed from the category
          ' So ignore
          Continue While
        End If
      End If


      iItems += 1
      sSplitArray(iItems) = sThis
    End While


    If QuickDialContact.CategoryUpdateStatus = CategoryUpdateStatus.Add Then
      ' Add the category to the split array
      iItems += 1
      sSplitArray(iItems) = QuickDialCategory
    End If


    ' Each entry is prefixed with ", ", so the first two characters are stripped on return.
    For i = 1 To iItems
      OutlookCategories = OutlookCategories & ", " & sSplitArray(i)
    Next

    ' No categories left
    If OutlookCategories.Length < 2 Then Return ""

    Return OutlookCategories.Substring(2)


  End Function
#End Region

End Class

''' <summary>
''' Holds the Favourites category set with its own first-character table. ReadContacts fills it,
''' Save refills it from the user's selections, and FindContacts reads it through Count, Contact and
''' Index when Phone.SearchType is Favourites.
''' </summary>
Public Class Favourites

#Region "Member Variables"
  Private Shared m_Contact As New ArrayList
  Private Shared m_Index(Contacts.IndexString.Length) As Integer
  Private Shared m_Position As Integer = 0
#End Region

#Region "Properties"

  Public Shared ReadOnly Property Count() As Integer
    Get
      Return m_Contact.Count
    End Get
  End Property

  Public Shared ReadOnly Property Contact(ByVal iIndex) As Contacts.ContactRecord
    Get
      Return m_Contact.Item(iIndex)
    End Get
  End Property

  ''' <summary>
  ''' Same lookup as Contacts.Index over this set's table; the first character is matched as given,
  ''' without upper-casing.
  ''' </summary>
  Public Shared ReadOnly Property Index(ByVal sString As String) As Integer
    Get
      ' Return the index, based on character passed
      Dim i As Integer
      Dim sChar As String
      sChar = sString.Substring(0, 1)
      i = Contacts.IndexString.IndexOf(sChar)

      Return m_Index(i)

    End Get
  End Property

#End Region

#Region "ReIndex"
  ' RE indexes
  Public Shared Sub ReIndex()
    ' Index allows you to find the first entry for a letter in the list displayed
    Dim i As Integer = 0
    Dim PosOfChar As Integer = 0
    Dim bInvalidCharAdded As Boolean = False
    Dim oContact As Contacts.ContactRecord
    ' Same pass as Contacts.ReIndex, limited to this set: reset all slots to -1, then record the
    ' first position per leading character.
    For i = 1 To Contacts.IndexString.Length
      m_Index(i - 1) = -1

    Next

    For i = 1 To m_Contact.Count
      oContact = m_Contact(i - 1)
      ' Store original position:
      PosOfChar = Contacts.IndexPosition(oContact.FileAs)

      If PosOfChar = -1 Then
        If bInvalidCharAdded = False Then
          bInvalidCharAdded = True
          TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, "Favourite Contacts not indexed (invalid character)")
        End If
        TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, oContact.FileAs)
      ElseIf m_Index(PosOfChar) = -1 Then
        m_Index(PosOfChar) = i - 1
      End If

    Next
  End Sub
#End Region

#Region "Clear"
  Public Shared Sub Clear()
    m_Contact.Clear()

  End Sub
#End Region

#Region "Add"
  Public Shared Sub Add(ByVal oContact As Contacts.ContactRecord)

    m_Contact.Add(oContact)

  End Sub
#End Region

End Class

''' <summary>
''' Category set for picture dialling, not searched by FindContacts but read by position through
''' Contact and Index. Its ReIndex also refreshes each indexed record's Picture and FirstName from
''' Outlook.
''' </summary>
Public Class PictureDial

#Region "Member Variables"
  Private Shared m_Contact As New ArrayList
  Private Shared m_Index(Contacts.IndexString.Length) As Integer
#End Region

#Region "Properties"

  Public Shared ReadOnly Property Count() As Integer
    Get
      Return m_Contact.Count

    End Get
  End Property

  Public Shared ReadOnly Property Contact(ByVal iIndex) As Contacts.ContactRecord
    Get
      Return m_Contact.Item(iIndex)
    End Get
  End Property

  ''' <summary>
  ''' Function form of the first-character lookup used by Contacts.Index.
  ''' </summary>
  Public Shared Function Index(ByVal sString As String) As Integer
    ' Return the index, based on character passed
    Dim i As Integer
    Dim sChar As String
    sChar = sString.Substring(0, 1)
    i = Contacts.IndexString.IndexOf(sChar)

    Return m_Index(i)

  End Function

#End Region

#Region "ReIndex"
  ' RE indexes
  Public Shared Sub ReIndex()
    ' Index allows you to find the first entry for a letter in the list displayed
    Dim i As Integer = 0
    Dim PosOfChar As Integer = 0
    Dim bInvalidCharAdded As Boolean = False
    Dim oContact As Contacts.ContactRecord

    Dim oRealContact As Microsoft.WindowsMobile.PocketOutlook.Contact
    For i = 1 To Contacts.IndexString.Length
      m_Index(i - 1) = -1

    Next

    For i = 1 To m_Contact.Count
      oContact = m_Contact(i - 1)
      ' Store original position:
      PosOfChar = Contacts.IndexPosition(oContact.FileAs)

      If PosOfChar = -1 Then
        If bInvalidCharAdded = False Then
          bInvalidCharAdded = True
          TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, "Contacts not indexed (invalid character)")
        End If
        TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, oContact.FileAs)
      Else
        If m_Index(PosOfChar) = -1 Then
          m_Index(PosOfChar) = i - 1
        End If


        ' Each indexed record reopens its Outlook contact by ItemID, so the bitmap and display
        ' name reflect Outlook at reindex time; records with an unindexed first character keep
        ' what they had.
        oRealContact = New Microsoft.WindowsMobile.PocketOutlook.Contact(oContact.ItemID)

        oContact.Picture = oRealContact.Picture

        ' The line below makes sure just to get single name
        oContact.FirstName = IIf(oRealContact.FirstName <> "", oRealContact.FirstName, oRealContact.FileAs)


        ' oContact is a structure copy, so it must be written back for the changes to stay in the
        ' list.
        m_Contact(i - 1) = oContact

      End If
    Next
  End Sub
#End Region

#Region "Clear"
  Public Shared Sub Clear()
    m_Contact.Clear()
  End Sub
#End Region

#Region "Add"
  Public Shared Sub Add(ByVal oContact As Contacts.ContactRecord)

    m_Contact.Add(oContact)

  End Sub
#End Region

End Class

''' <summary>
''' Category set for speed dialling, built the same way as PictureDial. Its ReIndex likewise reloads
''' Picture and a single display name from Outlook, so SpeedDial records gain a picture that
''' ReadContacts did not copy.
''' </summary>
Public Class SpeedDial

#Region "Member Variables"
  Private Shared m_Contact As New ArrayList
  Private Shared m_Index(Contacts.IndexString.Length) As Integer
#End Region

#Region "Properties"

  Public Shared ReadOnly Property Count() As Integer
    Get
      Return m_Contact.Count

    End Get
  End Property

  Public Shared ReadOnly Property Contact(ByVal iIndex) As Contacts.ContactRecord
    Get
      Return m_Contact.Item(iIndex)
    End Get
  End Property

  Public Shared Function Index(ByVal sString As String) As Integer
    ' Return the index, based on character passed
    Dim i As Integer
    Dim sChar As String
    sChar = sString.Substring(0, 1)
    i = Contacts.IndexString.IndexOf(sChar)

    Return m_Index(i)

  End Function

#End Region

#Region "ReIndex"
  ' RE indexes
  Public Shared Sub ReIndex()
    ' Index allows you to find the first entry for a letter in the list displayed
    Dim i As Integer = 0
    Dim PosOfChar As Integer = 0
    Dim bInvalidCharAdded As Boolean = False
    Dim oContact As Contacts.ContactRecord

    Dim oRealContact As Microsoft.WindowsMobile.PocketOutlook.Contact
    For i = 1 To Contacts.IndexString.Length
      m_Index(i - 1) = -1

    Next

    For i = 1 To m_Contact.Count
      oContact = m_Contact(i - 1)
      ' Store original position:
      PosOfChar = Contacts.IndexPosition(oContact.FileAs)

      If PosOfChar = -1 Then
        If bInvalidCharAdded = False Then
          bInvalidCharAdded = True
          TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, "Contacts not indexed (invalid character)")
        End If
        TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, oContact.FileAs)
      Else
        If m_Index(PosOfChar) = -1 Then
          m_Index(PosOfChar) = i - 1
        End If


        ' As in PictureDial.ReIndex, the Outlook contact is reopened by ItemID for every record
        ' that gets indexed.
        oRealContact = New Microsoft.WindowsMobile.PocketOutlook.Contact(oContact.ItemID)

        oContact.Picture = oRealContact.Picture

        ' This line ensures only single name displayed:
        oContact.FirstName = IIf(oRealContact.FirstName <> "", oRealContact.FirstName, oRealContact.FileAs)

        ' oContact is a structure copy, so it must be written back for the changes to stay in the
        ' list.
        m_Contact(i - 1) = oContact

      End If
    Next
  End Sub
#End Region

#Region "Clear"
  Public Shared Sub Clear()
    m_Contact.Clear()
  End Sub
#End Region

#Region "Add"
  ''' <summary>
  ''' Appends only; the table and the Outlook-loaded fields are filled by the next ReIndex.
  ''' </summary>
  Public Shared Sub Add(ByVal oContact As Contacts.ContactRecord)

    m_Contact.Add(oContact)

  End Sub
#End Region

End Class
