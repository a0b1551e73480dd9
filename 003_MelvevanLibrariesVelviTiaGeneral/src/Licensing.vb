Namespace Global.Melvevan.Libraries.VelviTia.Licensing
    ''' <summary>
    ''' The licence check. No key rule is part of this code, so every serial answers "not licensed"
    ''' and the nag is shown at each start.
    ''' </summary>
    Public Class cLicensing
        Public Shared Function IsLicensed(ByVal sSerial As String, ByVal sProductCode As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Shows the nag when the serial is not licensed, and answers whether it is.
        ''' </summary>
        Public Shared Function NagUser(ByVal sSerial As String, ByVal sProductCode As String) As Boolean
            If IsLicensed(sSerial, sProductCode) Then Return True
            MessageBox.Show("This copy of " & sProductCode & " is not licensed." & ControlChars.CrLf &
                            "Use the licence link to enter your serial number.", "Unlicensed " & sProductCode,
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Asks for a serial number; OK hands it to the caller through SerialNumber.
    ''' </summary>
    Public Class frmLicensing
        Inherits Form

        Private WithEvents txtSerial As New TextBox
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button

        Public Sub New(ByVal sProductName As String, ByVal sSerial As String)
            MyBase.New()
            Dim lblSerial As New Label

            Me.Text = sProductName & " Licence"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.ClientSize = New Size(360, 100)
            Me.MaximizeBox = False
            Me.MinimizeBox = False

            lblSerial.Text = "Enter the serial number of " & sProductName & " :"
            lblSerial.SetBounds(12, 12, 336, 20)
            txtSerial.Text = sSerial
            txtSerial.SetBounds(12, 34, 336, 20)
            btnOK.Text = "OK"
            btnOK.DialogResult = DialogResult.OK
            btnOK.SetBounds(192, 66, 75, 23)
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            btnCancel.SetBounds(273, 66, 75, 23)

            Me.Controls.AddRange(New Control() {lblSerial, txtSerial, btnOK, btnCancel})
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        Public ReadOnly Property SerialNumber() As String
            Get
                Return txtSerial.Text.Trim
            End Get
        End Property
    End Class
End Namespace
