Public Class Form1

    ' True when the text is made of the digits 0-9 only.
    Public Function GetNumeric(ByVal Deger As String) As Boolean
        Return Deger <> "" AndAlso Not Deger Like "*[!0-9]*"
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form3.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Ports.Show()
    End Sub
End Class
