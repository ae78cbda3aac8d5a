''' <summary>
''' A real FTP server, Debian's python3-pyftpdlib, on a free loopback port, holding one file.
''' </summary>
Public Class FtpServer
    Implements IDisposable
    Public ReadOnly Port As Integer
    Private ReadOnly oProcess As Process

    Public Sub New()
        Dim sRoot As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(sRoot)
        IO.File.WriteAllText(IO.Path.Combine(sRoot, "report.csv"), "1;2;3")
        Dim oRandom As New Random
        ' Tries random ports from 20000 to 31999 until a loopback listener can bind; a
        ' SocketException means the port is taken.
        Do
            Port = oRandom.Next(20000, 32000)
            Dim oListener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, Port)
            Try
                oListener.Start()
                oListener.Stop()
                Exit Do
            Catch ex As Net.Sockets.SocketException
            End Try
        Loop
        ' pyftpdlib serves sRoot to user "user" with password "secret", the credentials that
        ' Connection and the tests use.
        oProcess = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & Port & " -u user -P secret -d " & sRoot) With {.UseShellExecute = False})
        ' Waits up to 100 tries of 100 ms, about 10 s, until the server accepts a TCP connection;
        ' the constructor returns either way.
        For intTry As Integer = 1 To 100
            Try
                Using oClient As New Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the server stops; the temporary root folder stays.
        oProcess.Kill()
    End Sub
End Class

Public Class LogInTests
    Implements IClassFixture(Of FtpServer)
    Private ReadOnly oServer As FtpServer

    Public Sub New(ByVal Server As FtpServer)
        oServer = Server
        TestFolder.Enter()
        Start.oPM = New cParManager
        Start.oPM.FromScratch()
        ' One retry allows two tries at most, which is what the wrong-password test counts in the
        ' log.
        Start.oPM.Parameters("ConnRetries").Value = 1
    End Sub

    ''' <summary>
    ''' Transfer and Connection stay 0 unless a test sets them.
    ''' </summary>
    Private Function Connection(ByVal Password As String) As cConnection
        Dim oCn As New cConnection
        oCn.FTP = "127.0.0.1"
        oCn.Port = oServer.Port
        oCn.UserName = "user"
        oCn.Password = Password
        Return oCn
    End Function

    <Fact>
    Public Sub SavedConnectionListsTheServersFilesAtTheFirstTry()
        Dim bOK As Boolean
        Dim oCn As cConnection = Connection("secret")
        oCn.Transfer = cConnection.cnTransfer.ASCII
        oCn.Connection = cConnection.cnType.Active
        Dim sResult As String = LogIn(oCn, bOK)
        Assert.True(bOK, sResult)
        ' The listing holds the root's only file.
        Assert.Equal("report.csv", sResult.Trim())
        Dim aLog() As String = IO.File.ReadAllLines("C:\FTPLog.txt")
        Assert.Single(aLog)
        ' Each try writes one log line that ends in its number and outcome.
        Assert.EndsWith("try 1: OK", aLog(0))
    End Sub

    <Fact>
    Public Sub WrongPasswordFailsAfterTheRetriesAndLogsEachTry()
        Dim bOK As Boolean
        Dim sResult As String = LogIn(Connection("wrong"), bOK)
        Assert.False(bOK)
        ' 530 is the FTP reply code for a failed log-in.
        Assert.Contains("530", sResult)
        Dim aLog() As String = IO.File.ReadAllLines("C:\FTPLog.txt")
        Assert.Equal(2, aLog.Length)
        Assert.EndsWith("try 2: failed", aLog(1))
    End Sub
End Class
