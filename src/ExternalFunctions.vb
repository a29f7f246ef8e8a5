' Turns byte counts into display strings: sizes rounded to one decimal with a GB, MB, KB or bytes
' unit, and transfer rates in Mbit/s.
Imports System.Math

Public Class ExternalFunctions
    Function FormatBytes(BytesToFormat As Double) As String
        Try
            ' Negative values, values of 1099511627776 and above, and fractions falling between
            ' two ranges (such as 1023.5) match no case and return "".
            Select Case BytesToFormat
                Case 1073741824 To 1099511627775
                    Return Math.Round(BytesToFormat / 1024 / 1024 / 1024, 1).ToString & " GB"
                Case 1 * 1024 * 1024 To 1073741823
                    Return Math.Round(BytesToFormat / 1024 / 1024, 1).ToString & " MB"
                Case 1 * 1024 To 1 * 1024 * 1024 - 1
                    Return Math.Round(BytesToFormat / 1024, 1).ToString & " KB"
                Case 0 To 1 * 1024 - 1
                    Return Math.Round(BytesToFormat, 1).ToString & " bytes"
                Case Else
                    Return ""
            End Select
        Catch
            Return ""
        End Try
    End Function
    Function bToMbit(BytesToCalc As Double, ElapsedMilliSecs As Long) As String
        ' A megabit is 125000 bytes, so 1250000 bytes over 1000 ms gives 10 / 1000 * 1000 = 10
        ' Mbit/s.
        Return Math.Round(((BytesToCalc / 125000) / ElapsedMilliSecs) * 1000, 1).ToString & " Mbit/s"
    End Function
End Class
