Imports System.Text.RegularExpressions

''' <summary>
''' Rewrites the customers' mobile numbers in the 10-digit national form (0XXXXXXXXX).
''' </summary>
Public Class NormalizeMobile10
    ''' <summary>
    ''' Normalises every customer's mobile number that needs it. Returns Nothing on success, with the
    ''' count of changed numbers in nbModified and the time of the run in lastNormalization; else
    ''' the error text.
    ''' </summary>
    Public Shared Function Start(ByRef lastNormalization As Date, ByRef nbModified As Integer) As String
        Try
            Using ctx As New dcSplioDataContext(def.gCxString)
                For Each c In From x In ctx.Clients Where x.tel_portable IsNot Nothing
                    Dim number = Normalize(c.tel_portable)
                    If number <> c.tel_portable Then
                        c.tel_portable = number
                        nbModified += 1
                    End If
                Next
                ctx.SubmitChanges()
            End Using
            lastNormalization = Now
            Return Nothing
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' The number without separators and with an international prefix (+33, 0033, 33) turned into
    ''' 0; the number as it was if that does not come to 10 digits.
    ''' </summary>
    Private Shared Function Normalize(ByVal number As String) As String
        Dim digits = Regex.Replace(number, "[ .\-]", "")
        digits = Regex.Replace(digits, "^(\+33|0033|33(?=\d{9}$))", "0")
        Return If(Regex.IsMatch(digits, "^0\d{9}$"), digits, number)
    End Function
End Class
