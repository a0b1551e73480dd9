Namespace Storage
    ''' <summary>
    ''' Holds SMTP settings as given. No property checks its value.
    ''' </summary>
    Public Class cEmailConfig
        ''' <summary>
        ''' Each property reads and writes exactly one of these six fields, and the constructor
        ''' fills all of them, so a setter call after construction simply replaces the value the
        ''' constructor stored.
        ''' </summary>
        Dim m_sSMTPServer As String
        Dim m_iPort As Integer
        Dim m_sFromAddress As String
        Dim m_sToAddress As String
        Dim m_sUserName As String
        Dim m_sPassword As String

        ''' <summary>
        ''' All six values are stored exactly as passed, including empty strings.
        ''' </summary>
        Public Sub New(ByVal sSMTPServer As String, ByVal iPort As Integer, _
                        ByVal sFrom As String, ByVal sTo As String, _
                        ByVal sUsername As String, ByVal sPassword As String)
            ' Because the from, to, user name and password arguments are all String, passing them
            ' in the wrong order still compiles; positional callers must keep the order server,
            ' port, from, to, user name, password.
            m_sSMTPServer = sSMTPServer
            m_iPort = iPort
            m_sFromAddress = sFrom
            m_sToAddress = sTo
            m_sUserName = sUsername
            m_sPassword = sPassword
        End Sub

        ''' <summary>
        ''' The setters accept Nothing as well as any text, and the getters hand back whatever was
        ''' last stored.
        ''' </summary>
        Public Property SMTPServer() As String
            Get
                Return m_sSMTPServer
            End Get
            Set(ByVal value As String)
                m_sSMTPServer = value
            End Set
        End Property
        ''' <summary>
        ''' The port is not range-checked; 25 and 587 are common SMTP ports.
        ''' </summary>
        Public Property Port() As Integer
            Get
                Return m_iPort
            End Get
            Set(ByVal value As Integer)
                m_iPort = value
            End Set
        End Property
        Public Property FromAddress() As String
            Get
                Return m_sFromAddress
            End Get
            Set(ByVal value As String)
                m_sFromAddress = value
            End Set
        End Property
        ''' <summary>
        ''' ToAddress is kept as one string, and this class does no splitting or parsing of it.
        ''' </summary>
        Public Property ToAddress() As String
            Get
                Return m_sToAddress
            End Get
            Set(ByVal value As String)
                m_sToAddress = value
            End Set
        End Property
        ''' <summary>
        ''' UserName and Password are stored independently, so setting one leaves the other
        ''' unchanged.
        ''' </summary>
        Public Property UserName() As String
            Get
                Return m_sUserName
            End Get
            Set(ByVal value As String)
                m_sUserName = value
            End Set
        End Property
        Public Property Password() As String
            Get
                Return m_sPassword
            End Get
            Set(ByVal value As String)
                m_sPassword = value
            End Set
        End Property

    End Class
End Namespace
