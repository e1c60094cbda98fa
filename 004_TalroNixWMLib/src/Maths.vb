' Derives a five-digit activation code from an identifier string by running a supplied postfix
' formula once per character. ActivationKey fills the formula's placeholders, and EvaluatePostfix
' computes it on a shared stack; the last result is folded to at most 65535 and zero-padded.
' Errors pass between the two through the shared sErrorMessage field, and any error makes
' ActivationKey return "".
Option Explicit On
Imports System.Windows.Forms
Public Class Maths
    Public Class ReversePolishNotation
        Private Shared Stack As New System.Collections.Stack
        Private Shared sErrorMessage As String = ""
        Public Shared Function ActivationKey(ByVal sCDUI As String, ByVal sOrigRPN As String, Optional ByVal bShowRpnErrors As Boolean = False) As String
            Dim lAnswer As Integer = 0
            Dim x As Integer = 0
            Dim iMax As Object
            Dim sReturnRPN As String = Nothing
            Dim Q, R As Integer
            Q = 0
            R = 0
            iMax = 65535
            sErrorMessage = ""
            Try
                For x = 1 To sCDUI.Length
                    sReturnRPN = sOrigRPN
                    ' The placeholders are plain text replacements, so with "key c + i +" and
                    ' sCDUI "AB", step one evaluates "0 65 + 0 +" to 65 and step two evaluates "65
                    ' 66 + 1 +" to 132.
                    sReturnRPN = sReturnRPN.Replace("i", (x - 1))
                    sReturnRPN = sReturnRPN.Replace("c", Asc(sCDUI.Substring(x - 1, 1)).ToString)
                    sReturnRPN = sReturnRPN.Replace("key", lAnswer.ToString)
                    ' The Double result is rounded to Integer on assignment, so a fractional
                    ' quotient from "/" is rounded before it becomes the next key.
                    lAnswer = EvaluatePostfix(sReturnRPN, bShowRpnErrors)
                    If sErrorMessage <> "" Then Exit For
                Next
            Catch ex As Exception
                sErrorMessage = ex.Message
            End Try
            If sErrorMessage <> "" Then
                If bShowRpnErrors Then MessageBox.Show(sErrorMessage, "Error In RPN String")
                Return ""
            Else
                'Make sure result is less than iMax
                If lAnswer > iMax Then
                    ' For example, 70000 gives Q 1 and R 4465, so 65535 - 0 + 4465 is 70000 again;
                    ' that is still too big, so the second step gives 4465 - 1 = 4464.
                    Q = Int(lAnswer / iMax)
                    R = lAnswer Mod iMax
                    lAnswer = iMax - (Q - 1) + R
                    If lAnswer > iMax Then
                        lAnswer = lAnswer Mod iMax - 1
                    End If
                End If
                Return lAnswer.ToString("#####").PadLeft(5, "0")
            End If
        End Function
        Private Shared Function EvaluatePostfix(ByVal Expression As String, ByVal bShowRpnErrors As Boolean) As Double
            Dim Op1, Op2, Result As Double
            Dim i As Integer
            i = 0
            Dim Tokens As String() = Split(Expression, " ")
            Try
                For i = 0 To UBound(Tokens)
                    ' Any token that is not an operator is pushed as an operand, and "^" does
                    ' nothing. The first pop is the right operand, so "10 4 -" gives 6 and "8 2 /"
                    ' gives 4.
                    Select Case Tokens(i)
                        Case "+"
                            Op1 = CDbl(Stack.Pop)
                            Op2 = CDbl(Stack.Pop)
                            Stack.Push(Op1 + Op2)

                        Case "-"
                            Op1 = CDbl(Stack.Pop)
                            Op2 = CDbl(Stack.Pop)
                            Stack.Push(Op2 - Op1)

                        Case "=="
                            Op1 = CDbl(Stack.Pop)
                            Op2 = CDbl(Stack.Pop)
                            Stack.Push(IIf(Op1 = Op2, 1, 0))

                        Case "*"
                            Op1 = CDbl(Stack.Pop)
                            Op2 = CDbl(Stack.Pop)
                            Stack.Push(Op1 * Op2)

                        Case "/", "\"
                            Op1 = CDbl(Stack.Pop)
                            Op2 = CDbl(Stack.Pop)
                            Stack.Push(Op2 / Op1)
                        Case "^"

                        Case Else
                            Stack.Push(Tokens(i))
                    End Select

                Next
                ' Popping an empty stack throws. The Catch returns 0 and records the message only
                ' when bShowRpnErrors is set; otherwise ActivationKey sees no error and carries 0
                ' forward as the key.
                Result = CDbl(Stack.Pop)
            Catch ex As Exception
                If bShowRpnErrors Then sErrorMessage = ex.Message
                Result = 0.0
            End Try
            Return Result
        End Function
    End Class
End Class
