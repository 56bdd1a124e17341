' Opens one TCP connection to a host and port, using port 80 unless one is given, and reports the
' outcome through ConnectCompleted together with the ConnectionContext passed at construction. A
' failure while starting the connect is raised at once with no client. The attempt's result is
' raised from ConnectCallback with the client and either Nothing or the exception. Each Connect
' replaces the stored TcpClient, so Close reaches only the latest one, and changing Host or Port
' affects only the next Connect.
Imports System.Net.Sockets

Friend Class TcpConnector
    Inherits ConnectionBase

    Private myClient As TcpClient
    Private myContext As Limits.ConnectionContext

    Friend Event ConnectCompleted As EventHandler(Of ConnectCompletedEventArgs)

    Private myHost As String
    Private myPort As Integer

    ''' <summary>
    ''' Leaves the context Nothing and the port 0, so Host and Port must be assigned before Connect.
    ''' </summary>
    Friend Sub New()
    End Sub

    Friend Sub New(ByVal context As Limits.ConnectionContext, ByVal host As String)
        myContext = context
        myHost = host
        myPort = 80
    End Sub

    Friend Sub New(ByVal context As Limits.ConnectionContext, ByVal host As String, ByVal port As Integer)
        myContext = context
        myHost = host
        myPort = port
    End Sub

    Friend Sub Connect()
        Try
            myClient = New TcpClient()
            myClient.BeginConnect(myHost, myPort, New AsyncCallback(AddressOf ConnectCallback), myClient)
        Catch ex As Exception
            RaiseEvent ConnectCompleted(Me, New ConnectCompletedEventArgs(ex, Nothing, myContext))
        End Try
    End Sub

    Private Sub ConnectCallback(ByVal result As IAsyncResult)
        Try
            myClient.EndConnect(result)
            RaiseEvent ConnectCompleted(Me, New ConnectCompletedEventArgs(Nothing, myClient, myContext))
        Catch ex As Exception
            RaiseEvent ConnectCompleted(Me, New ConnectCompletedEventArgs(ex, myClient, myContext))
        End Try
    End Sub

    Friend Sub Close()
        If myClient IsNot Nothing Then
            myClient.Close()
        End If
    End Sub

    Friend Property Host() As String
        Get
            Return myHost
        End Get
        Set(ByVal value As String)
            myHost = value
        End Set
    End Property

    Friend Property Port() As Integer
        Get
            Return myPort
        End Get
        Set(ByVal value As Integer)
            myPort = value
        End Set
    End Property

End Class
