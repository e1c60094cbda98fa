Option Explicit On
Imports System.Runtime.InteropServices
Public Class Device
    Private Const ERROR_NOT_SUPPORTED As Integer = 50
    Private Const ERROR_INSUFFICIENT_BUFFER As Integer = 122
    Declare Function KernelIoControl Lib "CoreDll.dll" (ByVal dwIoControlCode As Integer, ByVal lpInBuf As IntPtr, ByVal nInBufSize As Integer, ByVal lpOutBuf() As Byte, ByVal nOutBufSize As Integer, ByRef lpBytesReturned As Integer) As Boolean
    Private Shared METHOD_BUFFERED As Integer = &H0
    Private Shared FILE_ANY_ACCESS As Integer = &H0
    Private Shared FILE_DEVICE_HAL As Integer = &H101
    ''' <summary>
    ''' Follows the CTL_CODE layout. Multiplication binds tighter than Or, so the device type is
    ''' shifted left 16 bits and the access 14 bits before the terms are combined.
    ''' </summary>
    Private Shared IOCTL_HAL_GET_DEVICEID As Integer = &H10000 * FILE_DEVICE_HAL Or &H4000 * FILE_ANY_ACCESS Or &H54 Or METHOD_BUFFERED
    ''' <summary>
    ''' Reads the DEVICE_ID structure through KernelIoControl. The starting 20-byte buffer holds
    ''' only its five Int32 header fields: size, preset id offset and length, and platform id offset
    ''' and length. Throws NotSupportedException when the device does not support the call.
    ''' </summary>
    Public Shared Function UUID(Optional ByVal bGroupsOfFour = False) As String
        'Returns a 32 character (Hex) Unique Identifier for this Device.
        'Use bGroupsOfFour = True to return in hyphen seperated groups of four characters like so 'XXXX-XXXX-XXXX-XXXX-XXXX-XXXX-XXXX-XXXX'
        Dim OutputBuffer(19) As Byte
        Dim bRet As Boolean = False
        Dim dwOutBytes As Integer
        Dim nOutBufSize As Integer = OutputBuffer.Length
        Dim iIndex As Integer
        Dim s As New System.Text.StringBuilder
        Dim sGrouped As New System.Text.StringBuilder
        Dim dwPresetIDOffset As Integer
        Dim dwPresetIDSize As Integer
        Dim dwPlatformIDOffset As Integer
        Dim dwPlatformIDSize As Integer
        ' Convert the structure size to a Little Endian stream of bytes.
        BitConverter.GetBytes(nOutBufSize).CopyTo(OutputBuffer, 0)
        dwOutBytes = 0

        ' Only ERROR_INSUFFICIENT_BUFFER leads to another pass, after the buffer has grown to the
        ' size the device reported. Every other failure throws, so the loop does not spin on a
        ' hard error.
        While (Not bRet)
            ' call KernelIoControl
            If KernelIoControl( _
                    IOCTL_HAL_GET_DEVICEID, _
                    IntPtr.Zero, _
                    0, _
                    OutputBuffer, _
                    nOutBufSize, _
                    dwOutBytes) Then
                ' If everything is OK, exit the loop.
                bRet = True
            Else
                ' See if the buffer is too small
                Dim err As Integer = Marshal.GetLastWin32Error()
                Select Case err
                    Case ERROR_NOT_SUPPORTED
                        ' IOCTL is not supported.
                        Throw New NotSupportedException( _
                            "IOCTL_HAL_GET_DEVICEID is not supported on this device", _
                            New ComponentModel.Win32Exception(err))
                    Case ERROR_INSUFFICIENT_BUFFER
                        ' If the buffer is too small then it will contain the
                        ' size required for the output data. The size is stored 
                        ' in the first integer in the buffer.
                        nOutBufSize = BitConverter.ToInt32(OutputBuffer, 0)

                        'Must add extra 1 size to aviod an Access Violation Exception.
                        ReDim OutputBuffer(nOutBufSize)

                        ' Convert the new structure size to a Little Endian stream of bytes.
                        BitConverter.GetBytes(nOutBufSize).CopyTo(OutputBuffer, 0)
                    Case Else
                        ' Don't know what the problem is, just throw the original exception.
                        Throw New ComponentModel.Win32Exception(err, "Unexpected error")
                End Select
            End If
        End While
        ' Copy the offsets and sizes directly from the byte array instead of using Marshal.PtrToStructure.
        dwPresetIDOffset = BitConverter.ToInt32(OutputBuffer, 4)
        dwPresetIDSize = BitConverter.ToInt32(OutputBuffer, 8)
        dwPlatformIDOffset = BitConverter.ToInt32(OutputBuffer, 12)
        dwPlatformIDSize = BitConverter.ToInt32(OutputBuffer, 16)

        With s

            ' Offsets count from the start of the buffer. Each byte becomes two upper-case hex
            ' digits, the preset id first and then the platform id.
            For iIndex = dwPresetIDOffset _
                To dwPresetIDOffset + _
                    dwPresetIDSize - 1
                .Append(String.Format("{0:X2}", OutputBuffer(iIndex)))
            Next
            For iIndex = dwPlatformIDOffset _
                To dwPlatformIDOffset + _
                    dwPlatformIDSize - 1
                .Append(String.Format("{0:X2}", OutputBuffer(iIndex)))
            Next
            If bGroupsOfFour Then
                Try
                    For iIndex = 1 To 8
                        sGrouped.Append(.ToString.Substring((iIndex * 4) - 4, 4))
                        sGrouped.Append("-")
                    Next
                    ' 39 characters are eight groups of four plus the seven hyphens between them,
                    ' which drops the trailing hyphen.
                    Return sGrouped.ToString.Substring(0, 39)
                Catch ex As Exception
                    'if anything goes wrong then just return the normal Uid
                    Return .ToString.Substring(0, 32)
                End Try
            Else
                ' The two ids together must give at least 16 bytes to fill 32 hex characters.
                ' Longer ids are cut to 32.
                Return .ToString.Substring(0, 32)
            End If

        End With

    End Function
    ''' <summary>
    ''' Returns whatever SystemState holds for the owner name.
    ''' </summary>
    Public Shared Function OwnerName() As String
        Return Microsoft.WindowsMobile.Status.SystemState.GetValue(Microsoft.WindowsMobile.Status.SystemProperty.OwnerName)
    End Function
End Class
