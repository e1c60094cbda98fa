' Checks the publisher code stored in the registry, then derives per-publisher strings from
' Settings.Publisher: a website, the owner name, a key expression and a shortened owner name for
' licensing. CDUI_UsedForLicense calls CDUI, so both follow the same publisher selection. A
' publisher value outside the enum gives Nothing from Website and EK, and a single space from CDUI
' and CDUI_UsedForLicense.
Imports Microsoft.Win32 ' Registry
Imports TalroNix.WMLib ' Owner

Public Class Publisher

#Region " Enums "
    ''' <summary>
    ''' Numbering starts at 1, so the registry default of "0" falls outside every member.
    ''' </summary>
    Public Enum Name
        Handango = 1
        PocketGear = 2
        Chillingo = 3
    End Enum
#End Region

    ''' <summary>
    ''' Reads the Publisher value under the key named in the resources, taking "0" when the value is
    ''' absent, and returns True only for codes 1, 2 or 3.
    ''' </summary>
    Public Shared Function ValidatePublisher() As Boolean
        Dim s As String
        s = Registry.GetValue(My.Resources.RegistryKeyname, _
           "Publisher", "0")

        Select Case CType(CInt(s), Publisher.Name)
            Case Publisher.Name.Chillingo
                Return True
            Case Publisher.Name.Handango
                Return True
            Case Publisher.Name.PocketGear
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' With no Case Else, an unrecognised publisher leaves Url as Nothing.
    ''' </summary>
    Public Shared Function Website() As Object
        Dim Url As String = Nothing
        Select Case Settings.Publisher
            Case Publisher.Name.Handango
                Url = "www.handango.com"
            Case Publisher.Name.PocketGear
                Url = "www.pocketgear.com"
            Case Publisher.Name.Chillingo
                Url = "www.clickapps.com"
        End Select
        Return Url
    End Function


    Public Shared Function CDUI() As String
        ' Starts as a single space so an unknown publisher returns a space rather than Nothing;
        ' each known publisher gets the same owner name.
        Dim s As String = " "
        Select Case Settings.Publisher
            Case Publisher.Name.Handango
                s = Owner.Name
            Case Publisher.Name.PocketGear
                s = Owner.Name
            Case Publisher.Name.Chillingo
                s = Owner.Name
        End Select
        Return s
    End Function


    ''' <summary>
    ''' Picks the key expression for the configured publisher; there is no default branch, so any
    ''' other value returns Nothing.
    ''' </summary>
    Public Shared Function EK() As String
        Dim key As String = Nothing
        Select Case Settings.Publisher
            Case Publisher.Name.Handango
                key = "<license-key-expression-1>"
            Case Publisher.Name.PocketGear
                key = "<license-key-expression-2>"

            Case Publisher.Name.Chillingo
                key = "<license-key-expression-3>"
        End Select
        Return key
    End Function

    ''' <summary>
    ''' For each known publisher, names of ten characters or fewer pass through unchanged, and
    ''' longer ones keep only their first and last five characters, so "ABCDEFGHIJKL" becomes
    ''' "ABCDEHIJKL".
    ''' </summary>
    Public Shared Function CDUI_UsedForLicense() As String
        Dim s As String = " "
        Dim sTemp As String
        sTemp = CDUI()
        Select Case Settings.Publisher
            Case Publisher.Name.Handango
                Try
                    If sTemp.Length <= 10 Then
                        Return sTemp
                    Else
                        s = sTemp.Substring(0, 5) & sTemp.Substring(sTemp.Length - 5)
                    End If
                Catch ex As Exception
                    Return " "
                End Try

            Case Publisher.Name.Chillingo
                Try
                    If sTemp.Length <= 10 Then
                        Return sTemp
                    Else
                        s = sTemp.Substring(0, 5) & sTemp.Substring(sTemp.Length - 5)
                    End If
                Catch ex As Exception
                    Return " "
                End Try

            Case Publisher.Name.PocketGear
                Try
                    If sTemp.Length <= 10 Then
                        Return sTemp
                    Else
                        s = sTemp.Substring(0, 5) & sTemp.Substring(sTemp.Length - 5)
                    End If
                Catch ex As Exception
                    Return " "
                End Try
        End Select
        ' Reached with the ten-character result, or with the initial space when the publisher is
        ' unknown.
        Return s
    End Function
End Class
