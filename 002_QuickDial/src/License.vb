' Keeps a trial countdown in an encrypted license file and checks an activation key for
' registration. CreateFile writes the first file. RemainingDays reads the file back. On the first
' run of each new day, RemainingDays lowers the count and rewrites the file through Write. Write
' clamps the count, replaces the file and marks it hidden, system and read-only. Registered
' compares the key the user entered with the one TrueActivationKey computes.
Imports Microsoft.Win32
Imports System
Imports System.Math
Imports System.IO
Imports TalroNix.WMLib

Public Class License
  Private Shared sES As String = Publisher.EK

  ''' <summary>
  ''' Trial length in days, used for a new file and as the cap when the count falls outside 8 to 14.
  ''' </summary>
  Private Shared iTP As Integer = 7
  Private Shared sTD As String = "\windows\"
  Private Shared sTF As String = "MSQD-PRODUCT-001"
  Private Shared sEK As String = "LICENSE_FILE_KEY_PLACEHOLDER"

  Public Shared ReadOnly Property RemainingDays As String
    Get
      Dim T As New TalroNix.WMLib.Encryption.TripleDES(sEK)
      Dim DL As Integer
      Dim sIE As Date
      Dim sLD As Date
      Dim sLine As String = Nothing
      Dim r As StreamReader = Nothing

      If File.Exists(Filename) = True Then
        r = New StreamReader(Filename)
      Else
        MessageBox.Show("TalroNix QuickDial has detected a licensing error. Please contact us " & _
                   "through our website www.talronix.com")
        Return -999
      End If

      ' Each line holds one marker character and then the encrypted value, and Substring(1) drops
      ' the marker. The lines must come in the order Write puts them: install date, last run date,
      ' days left.
      With r
        sLine = .ReadLine
        sIE = T.DecryptData(sLine.Substring(1)) 'install date
        sLine = .ReadLine
        sLD = T.DecryptData(sLine.Substring(1)) 'last day we ran the program
        sLine = .ReadLine
        DL = T.DecryptData(sLine.Substring(1)) 'days left

        .Close()
      End With

      ' The count falls once for each distinct day the program runs, not for each elapsed day. For
      ' example, a last run on Monday with 5 left and a next run on Thursday gives 4.
      If Date.Today <> sLD Then
        sLD = Date.Today
        DL -= 1
        Write(sIE, sLD, DL)
      End If

      Return DL

    End Get
  End Property

  Public Shared Sub Write(ByVal sInstallDate As Date, ByVal sToday As Date, ByVal iDaysLeft As Integer)
    Dim T As TalroNix.WMLib.Encryption.TripleDES
    Dim w As StreamWriter
    Dim f As FileInfo = New FileInfo(Filename)

    If File.Exists(Filename) Then
      ' Make sure the license file is not marked as read-only, hidden, or archive.
      f.Attributes = FileAttributes.Archive 'just to start off with a bang
      File.Delete(Filename)
    End If

    '  Make sure Days Left is a valid number.
    Dim bLimitedTo14 As Boolean = True
    Dim bIsBetween7and14 As Boolean = (iDaysLeft > 7 And iDaysLeft <= 14)
    ' Since bLimitedTo14 is True, a count from 8 to 14 is kept within 0 to 14, and any other count
    ' is held to 0 to iTP. With iTP at 7, 10 stays 10, 20 becomes 7 and -3 becomes 0.
    If bLimitedTo14 = bIsBetween7and14 Then
      iDaysLeft = Max(iDaysLeft, 0)
      iDaysLeft = Min(iDaysLeft, 14)
    Else
      iDaysLeft = Max(iDaysLeft, 0)
      iDaysLeft = Min(iDaysLeft, License.iTP)
    End If

    'Create a license file.
    T = New TalroNix.WMLib.Encryption.TripleDES(License.sEK)

    w = New StreamWriter(Filename)

    With w
      .WriteLine("i" & T.EncryptData(sInstallDate.ToString))
      .WriteLine("t" & T.EncryptData(sToday.ToString))
      .WriteLine("d" & T.EncryptData(iDaysLeft.ToString))

      .Close()
    End With

    f.Attributes = FileAttributes.Hidden Or FileAttributes.System Or FileAttributes.ReadOnly

  End Sub


  Public Shared Sub CreateFile()
    Dim sInstallDate, sToday As Date
    Dim iDaysLeft As Integer

    sInstallDate = Date.Today
    sToday = Date.Today
    iDaysLeft = License.iTP

    ' Does nothing if a file already exists, so calling it again never resets the count.
    If Not File.Exists(Filename) Then Write(sInstallDate, sToday, iDaysLeft)
  End Sub

  Private Shared Function Filename() As String
    Return sTD & TalroNix.WMLib.Conversion.HexEncode(sTF, True).ToLower
  End Function

  Public Shared ReadOnly Property Registered As Boolean
    Get
      Return IIf(UserActivationKey = TrueActivationKey, True, False)
    End Get
  End Property

  Public Shared ReadOnly Property TrueActivationKey
    Get
      Return Maths.ReversePolishNotation.ActivationKey(Publisher.CDUI_UsedForLicense, License.sES).ToString
    End Get
  End Property

  ''' <summary>
  ''' Used to store the user's activation key, which is used to register the app.
  ''' </summary>
  Private Shared m_ActivationKey As String = Nothing
  Public Shared Property UserActivationKey As String
    Get
      Return m_ActivationKey
    End Get
    Set(value As String)
      m_ActivationKey = value

      ' A registry failure is ignored, and the key stays set in memory for this session. The
      ' getter only ever returns the in-memory value.
      Try 'To write the KeyValue to the Registry 

        Registry.SetValue(My.Resources.RegistryKeyname & "\Config", "ActivationKey", _
                             m_ActivationKey)

      Catch
      End Try
    End Set
  End Property

End Class
