Imports System.IO

Public Class Log

    ''' <summary>
    ''' Sets up a fresh log by ensuring the product folder exists, then removing any earlier log
    ''' file.
    ''' </summary>
    Public Shared Sub Delete(ByVal sProduct)
        Try
            System.IO.Directory.CreateDirectory(Directory(sProduct))
        Catch ex As Exception
        End Try
        If File.Exists(Fullname(sProduct)) Then File.Delete(Fullname(sProduct))
    End Sub

    Public Shared Sub AddToLog(ByVal sProduct As String, ByVal sText As String)
        ' Append mode creates a missing file and writes at its end, so each call adds one line
        ' after earlier entries; the folder must already exist.
        Dim filLog As New FileStream(Fullname(sProduct), FileMode.Append)
        Dim srLog As New StreamWriter(filLog)
        srLog.WriteLine(sText)
        srLog.Close()
    End Sub

    Private Shared Function Directory(ByVal sProduct) As Object
        ' For product "Demo" this gives the Personal folder plus \TalroNix\Demo, and Fullname adds
        ' \Demo.log.
        Return Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\TalroNix\" + sProduct
    End Function

    Private Shared Function Filename(ByVal sProduct) As Object
        Return sProduct + ".log"
    End Function

    Private Shared Function Fullname(ByVal sproduct) As Object
        Return Directory(sproduct) + "\" + Filename(sproduct)
    End Function

End Class
