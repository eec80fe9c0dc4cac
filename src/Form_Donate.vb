''' <summary>
''' Donation window whose button opens the donate page of the program's web site in the browser and
''' logs any failure.
''' </summary>
Public Class Form_Donate
    Private Sub Button_Donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Donate.Click
        Try
            WEB_Open("donate.html")
        Catch ex As Exception
            Update_LOG("ERROR [Button_Donate_Click] [" & ex.Message & "]", False, "", False)
        End Try
    End Sub
End Class
