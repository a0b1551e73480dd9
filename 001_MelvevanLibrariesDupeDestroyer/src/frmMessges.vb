''' <summary>
''' A form that displays thins in a text box.
''' </summary>
Public Class frmMessges
#Region "Subrotines"
    ''' <summary>
    ''' Appends to txtStatus without clearing it, so messages pile up in call order; with bSeparate
    ''' set, a line of equals signs goes above and below the message.
    ''' </summary>
    Public Sub AddMessage(sText As String, Optional bSeparate As Boolean = False)
        If bSeparate Then txtStatus.Text &= "=========================================================" & vbNewLine
        txtStatus.Text &= sText & vbNewLine
        If bSeparate Then txtStatus.Text &= "=========================================================" & vbNewLine
    End Sub

    Private Sub btnCLose_Click(sender As System.Object, e As System.EventArgs) Handles btnCLose.Click
        Me.Close()
    End Sub
#End Region
End Class
