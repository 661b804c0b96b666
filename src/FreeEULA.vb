Public Class FreeEULA

    '==========================================================================================
    '///////////////////////         Licence Accept / Decline            ///////////////////////
    '==========================================================================================
    ' Only Accept sets Form1.EULAaccepted. Decline, or closing the dialog any other way, leaves it
    ' False, and Form1_Load then ends the program.
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Form1.EULAaccepted = True
        Me.Close()
    End Sub
    Private Sub btnDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecline.Click
        Me.Close()
    End Sub

End Class
