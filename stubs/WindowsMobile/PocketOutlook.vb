' Stand-in for the phone's contacts store (Microsoft.WindowsMobile.PocketOutlook).
' contacts.txt in the device folder holds one contact a line, fields separated by tabs:
' ItemId, FileAs, FirstName, LastName, CompanyName, Categories, Home, Business, Mobile, Picture
' (an image file, relative to the folder). Lines starting with # are comments.
Namespace Microsoft.WindowsMobile.PocketOutlook

    Public Structure ItemId
        Private m_Id As Integer
        Public Sub New(ByVal iId As Integer)
            m_Id = iId
        End Sub
        Public Overrides Function ToString() As String
            Return m_Id.ToString()
        End Function
    End Structure

    Public Class OutlookSession
        Implements IDisposable
        Public ReadOnly Contacts As New ContactFolder
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ContactFolder
        Public ReadOnly Property Items() As List(Of Contact)
            Get
                Dim oList As New List(Of Contact)
                For Each sFields As String() In Contact.ReadFile()
                    oList.Add(New Contact(sFields))
                Next
                ' The store lists its contacts in FileAs order.
                oList.Sort(Function(a, b) String.Compare(a.FileAs, b.FileAs, StringComparison.OrdinalIgnoreCase))
                Return oList
            End Get
        End Property
    End Class

    Public Class Contact
        Private m_Fields As String()

        Friend Sub New(ByVal sFields As String())
            m_Fields = sFields
        End Sub

        ''' <summary>Opens the stored contact with this id.</summary>
        Public Sub New(ByVal oId As ItemId)
            m_Fields = ReadFile().Find(Function(f) f(0) = oId.ToString())
            If m_Fields Is Nothing Then Throw New ArgumentException("No contact with ItemId " & oId.ToString())
        End Sub

        Friend Shared Function ReadFile() As List(Of String())
            Dim oList As New List(Of String())
            Dim sFile As String = DeviceFolder.FilePath("contacts.txt")
            If Not File.Exists(sFile) Then Return oList
            For Each sLine As String In File.ReadAllLines(sFile)
                If sLine.Trim() = "" OrElse sLine.StartsWith("#") Then Continue For
                Dim sFields As String() = sLine.Split(ControlChars.Tab)
                ReDim Preserve sFields(9)
                For i As Integer = 0 To 9
                    If sFields(i) Is Nothing Then sFields(i) = ""
                Next
                oList.Add(sFields)
            Next
            Return oList
        End Function

        Public ReadOnly Property ItemId() As ItemId
            Get
                Return New ItemId(CInt(m_Fields(0)))
            End Get
        End Property
        Public ReadOnly Property FileAs() As String
            Get
                Return m_Fields(1)
            End Get
        End Property
        Public ReadOnly Property FirstName() As String
            Get
                Return m_Fields(2)
            End Get
        End Property
        Public ReadOnly Property LastName() As String
            Get
                Return m_Fields(3)
            End Get
        End Property
        Public ReadOnly Property CompanyName() As String
            Get
                Return m_Fields(4)
            End Get
        End Property
        Public Property Categories() As String
            Get
                Return m_Fields(5)
            End Get
            Set(ByVal value As String)
                m_Fields(5) = value
            End Set
        End Property
        Public ReadOnly Property HomeTelephoneNumber() As String
            Get
                Return m_Fields(6)
            End Get
        End Property
        Public ReadOnly Property BusinessTelephoneNumber() As String
            Get
                Return m_Fields(7)
            End Get
        End Property
        Public ReadOnly Property MobileTelephoneNumber() As String
            Get
                Return m_Fields(8)
            End Get
        End Property
        Public ReadOnly Property Picture() As System.Drawing.Bitmap
            Get
                If m_Fields(9) = "" Then Return Nothing
                Return New System.Drawing.Bitmap(DeviceFolder.FilePath(m_Fields(9)))
            End Get
        End Property

        ''' <summary>Writes this contact's categories back to the file.</summary>
        Public Sub Update()
            Dim sFile As String = DeviceFolder.FilePath("contacts.txt")
            Dim sLines As String() = File.ReadAllLines(sFile)
            For i As Integer = 0 To sLines.Length - 1
                Dim sFields As String() = sLines(i).Split(ControlChars.Tab)
                If Not sLines(i).StartsWith("#") AndAlso sFields(0) = m_Fields(0) Then
                    ReDim Preserve sFields(Math.Max(sFields.Length - 1, 5))
                    sFields(5) = Categories
                    sLines(i) = String.Join(ControlChars.Tab, sFields)
                End If
            Next
            File.WriteAllLines(sFile, sLines)
        End Sub

        ''' <summary>Shows the contact card.</summary>
        Public Sub ShowDialog()
            ' A message box with the name, company and three numbers stands in here for the
            ' contact summary card that the real ShowDialog opens.
            System.Windows.Forms.MessageBox.Show(FirstName & " " & LastName & ControlChars.NewLine & CompanyName & ControlChars.NewLine & _
                "Home: " & HomeTelephoneNumber & ControlChars.NewLine & "Work: " & BusinessTelephoneNumber & ControlChars.NewLine & _
                "Mobile: " & MobileTelephoneNumber, FileAs)
        End Sub
    End Class

End Namespace
