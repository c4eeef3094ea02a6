''' <summary>
''' Joins the comma-separated entries of a string with repeats dropped, keeping each first
''' occurrence in order, so "a,b,a" gives "a,b"; each lookup scans the list, so cost grows with the
''' square of the entry count. On an exception, such as a Nothing input, the message is shown and
''' Nothing is returned.
''' </summary>
Public Class getDistinctNos


#Region "Variables"


#End Region

#Region "Function"
    Public Function DistinctNumbersString(ByVal mobno As String) As String
        Try
            Dim arr As New System.Collections.ArrayList
            Dim retVal As String = String.Empty
            Dim M() As String = mobno.Split(",")
            For I As Integer = 0 To M.Length - 1
                If arr.IndexOf(M(I)) = -1 Then
                    arr.Add(M(I))
                    retVal &= "," & M(I)
                End If
            Next
            If retVal.StartsWith(",") Then
                retVal = retVal.Substring(1)
            End If
            If retVal.EndsWith(",") Then
                retVal = retVal.Substring(0, retVal.Length - 1)
            End If
            Return retVal
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
#End Region

End Class
