' Converts fraction strings between a slash-separated mixed form, whole/numerator/denominator, and
' an improper form, numerator/denominator, returning "" for input that fails to parse or fails the
' checks. Each function splits on "/", converts the parts with CInt, validates them, then formats
' the result; applyStyling True omits the spaces around the slash.
Imports System.Math

Public Module Fractions

    Public Function MixedToImproper(ByVal frac As String, Optional ByVal applyStyling As Boolean = True) As String
        Dim Result As String = ""
        Dim items(2) As String
        Dim values(2) As Integer
        Dim improperNum As Integer = 0

        items = frac.Split("/")
        ' A missing or extra part gives an empty result.
        If items.Length <> 3 Then Return ""

        For i = 0 To 2
            Try
                values(i) = CInt(items(i))
            Catch ex As Exception
                Return ""
            End Try
        Next

        If values(1) >= values(2) Then
            Return ""
        End If

        ' Example: "2/1/3" gives 2*3+1 = 7, returned as "7/3".
        improperNum = (values(0) * values(2)) + values(1)
        If applyStyling Then
            Result = improperNum.ToString & "/" & values(2).ToString
        Else
            Result = improperNum.ToString & " / " & values(2).ToString
        End If

        Return Result

    End Function

    Public Function ImproperToMixed(ByVal frac As String, Optional ByVal applyStyling As Boolean = True) As String
        Dim Result As String = ""
        Dim items(1) As String
        Dim values(1) As Integer
        Dim remainder As Integer = 0
        Dim whole As Integer = 0

        items = frac.Split("/")
        If items.Length <> 2 Then Return ""

        For i = 0 To 1
            Try
                values(i) = CInt(items(i))
            Catch ex As Exception
                Return ""
            End Try
        Next

        ' Rejects numerators not above the denominator, and zero denominators before the division.
        If values(0) <= values(1) Then Return ""
        If values(1) = 0 Then Return ""

        ' Int floors the quotient and the remainder is what is left, so "7/3" gives whole 2 and
        ' remainder 1, returned as "2 1/3".
        whole = CInt(Int(values(0) / values(1)))
        remainder = values(0) - (values(1) * whole)
        If applyStyling Then
            Result = whole.ToString & " " & remainder.ToString & "/" & values(1).ToString
        Else
            Result = whole.ToString & " " & remainder.ToString & " / " & values(1).ToString
        End If

        Return Result

    End Function

End Module
