Public Class frmAbout
    Private m_sURL As String

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Text is rebuilt from assembly attributes on every load, replacing the designer placeholder.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sVersions As String
        sVersions = My.Application.Info.ProductName
        sVersions &= " by " & My.Application.Info.CompanyName & ControlChars.CrLf & ControlChars.CrLf
        sVersions &= "    " & My.Application.Info.Copyright & ControlChars.CrLf
        sVersions &= "Build " & My.Application.Info.Version.ToString

        lblVersion.Text = sVersions
    End Sub

    Private Sub lnkURL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkURL.LinkClicked
        ' Set URL before the dialog is shown; the shell opens whatever m_sURL holds, so a web
        ' address goes to the default browser.
        System.Diagnostics.Process.Start(m_sURL)
    End Sub

    Public WriteOnly Property URL() As String
        Set(ByVal Value As String)
            m_sURL = Value
        End Set
    End Property
End Class
