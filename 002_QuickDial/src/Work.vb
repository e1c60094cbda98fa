''' <summary>
''' Holds a shared list of contact records plus an index that maps each character of
''' Contacts.IndexString to the list position of the first contact filed under it. Callers fill the
''' list with Clear and Add, then call ReIndex before using Index for lookups.
''' </summary>
Public Class Work
   ' list of contacts, dynamic storage
   Private Shared m_Contact As New System.Collections.ArrayList
   ' track alpha 
   Private Shared m_Index(Contacts.IndexString.Length) As Integer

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

   Public Shared ReadOnly Property Index(ByVal sString As String) As Integer
      Get
         ' Only the first character of the argument is looked up, so any string starting with that
         ' character gives the same position.
         Dim c As String = sString.Substring(0, 1)
         Dim iChar As Integer = Contacts.IndexString.IndexOf(c)

         Return m_Index(iChar)
      End Get
   End Property

   Public Shared Sub ReIndex()
      Dim c As String
      Dim iChar As Integer
      Dim i As Integer = 0
      Dim iIndex As Integer = 0
      Dim bErrorMentioned = False
      ' Every slot starts at -1, so characters with no contact keep -1.
      For i = 1 To Contacts.IndexString.Length
         m_Index(i - 1) = -1
      Next

      For i = 1 To m_Contact.Count
         Dim oContact As Contacts.ContactRecord = m_Contact.Item(i - 1)
         c = oContact.FileAs
         iChar = Contacts.IndexPosition(c)
         ' A contact whose FileAs gets -1 is left out of the index; the warning is logged once,
         ' then each such name.
         If iChar = -1 Then
            If bErrorMentioned = False Then
               bErrorMentioned = True
               TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, "Work Contacts not indexed (invalid character)")
            End If
            TalroNix.WMLib.Log.AddToLog(My.Resources.PRODUCT, oContact.FileAs)
         Else
            ' Only the first match is kept, so if contacts at positions 3 and 7 map to one slot,
            ' it holds 3.
            If m_Index(iChar) = -1 Then
               m_Index(iChar) = i - 1
            End If
         End If
      Next
   End Sub

   ''' <summary>
   ''' The index is left as it was, so ReIndex must run again after reloading.
   ''' </summary>
   Public Shared Sub Clear()
      m_Contact.Clear()
   End Sub

   Public Shared Sub Add(ByVal oContact As Contacts.ContactRecord)
      m_Contact.Add(oContact)
   End Sub

End Class
