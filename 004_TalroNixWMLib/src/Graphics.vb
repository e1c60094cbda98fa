''' <summary>
''' Loads one icon from a file through the CoreDll ExtractIconEx call and can draw it onto a new
''' bitmap. ExtractIcon wraps the native handle in a managed Icon, then destroys every native handle
''' it received. ExtractIconAsBitmap passes that Icon to ConvertIconToBitmap and disposes it
''' afterwards. Failures in either step come back as Nothing rather than as exceptions.
''' </summary>
Public Class Graphics
    Public Class ExtractAppIcon
        Private Declare Function ExtractIconEx Lib "CoreDll.dll" (ByVal szFileName As String, ByVal nIconIndex As Integer, ByVal phiconLarge() As IntPtr, ByVal phiconSmall() As IntPtr, ByVal nIcons As Integer) As Integer
        Private Declare Function DestroyIcon Lib "CoreDll.dll" (ByVal hIcon As IntPtr) As Integer
        Public Shared Function ExtractIconAsBitmap(ByVal sFile As String, ByVal bLarge As Boolean) As System.Drawing.Bitmap
            ' The extracted icon is released once it is copied into the bitmap.
            Using ico As System.Drawing.Icon = ExtractIcon(sFile, bLarge, 0)
                Return ConvertIconToBitmap(ico)
            End Using
        End Function
        Public Shared Function ExtractIcon(ByVal sFile As String, ByVal bLarge As Boolean, Optional ByVal iIndex As Integer = 0) As System.Drawing.Icon
            Dim iIconsFound As Integer = 0
            Dim IcoHandleLarge(1) As IntPtr
            Dim IcoHandleSmall(1) As IntPtr
            Try
                If bLarge Then
                    ' ExtractIconEx takes the large-icon array third and the small one fourth, so
                    ' swapping the arguments on bLarge puts the wanted size into IcoHandleSmall
                    ' either way, and only that array is read below.
                    iIconsFound = ExtractIconEx(sFile, iIndex, IcoHandleSmall, IcoHandleLarge, 1)
                Else
                    iIconsFound = ExtractIconEx(sFile, iIndex, IcoHandleLarge, IcoHandleSmall, 1)
                End If
                If iIconsFound > 0 And IcoHandleSmall(0) <> IntPtr.Zero Then
                    ' Clone is taken here, before the Finally block destroys the native handle
                    ' that FromHandle wraps.
                    Return CType(Drawing.Icon.FromHandle(IcoHandleSmall(0)).Clone, Drawing.Icon)
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Return Nothing
            Finally
                ' Both arrays are scanned and each non-zero handle is destroyed on success, on a
                ' Nothing result and after an exception, including the handle just cloned.
                For Each Ico As IntPtr In IcoHandleSmall
                    If Ico <> IntPtr.Zero Then
                        DestroyIcon(Ico)
                    End If
                Next
                For Each Ico As IntPtr In IcoHandleLarge
                    If Ico <> IntPtr.Zero Then
                        DestroyIcon(Ico)
                    End If
                Next
            End Try
        End Function
        Private Shared Function ConvertIconToBitmap(ByVal extIcon As Drawing.Icon) As Drawing.Bitmap
            Try
                ' The bitmap takes the icon's size and the icon is drawn at the origin; a Nothing
                ' icon throws on Width, and the Catch returns Nothing.
                Dim bitBuffer As New System.Drawing.Bitmap(extIcon.Width, extIcon.Height)
                Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bitBuffer)
                g.DrawIcon(extIcon, 0, 0)
                g.Dispose()
                Return bitBuffer
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class

    Public Class Effects
    End Class
End Class
