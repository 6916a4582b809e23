Imports System.Net
Imports System.Net.Sockets
Imports Xunit

' The stand-in PDA socket server answers on 127.0.0.87 only, and the panels' addresses point at
' this machine.
Public Class StandInServer
    Implements IDisposable

    Public ReadOnly Listener As TcpListener = PdaSocketServer.Server.Listen(IPAddress.Parse("127.0.0.87"))

    Public Sub New()
        Global.SocketMonitor.My.MySettings.Default("ServerIpPrefix") = "127.0.0."
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class

Public Class FrmMainTests
    Implements IClassFixture(Of StandInServer)

    Private ReadOnly CheckMessage As String = "jegocs_elvevan" & vbTab & "00" & vbTab & "777" & vbTab & "2" & vbCr & Format(Now, "mm:ss")

    <Fact>
    Public Sub StartUpCheckPaintsEachPanelByItsServersReply()
        Using form As New FrmMain
            form.Show()

            Assert.Equal(Color.SteelBlue, form.PnlColor87.BackColor)
            Assert.Equal(Color.Red, form.PnlColor69.BackColor)
            Assert.Equal(Color.Silver, form.PnlColor75.BackColor)
            Assert.Contains("[OK] 127.0.0.87 ", form.TxtLog.Text)
            Assert.Contains("[ERR] 127.0.0.69 ", form.TxtLog.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckCallReturnsTheRepliesTextOrAnError()
        ' 127.0.0.88 takes the connection but never answers.
        Dim silent As New TcpListener(IPAddress.Parse("127.0.0.88"), FrmMain.SERVERPORT)
        silent.Start()
        Using form As New FrmMain
            Assert.Equal("good", form.GetSQLResult(CheckMessage, "127.0.0.87"))
            Assert.StartsWith("e", form.GetSQLResult(CheckMessage, "127.0.0.69"))

            Dim silentCheck = Threading.Tasks.Task.Run(Function() form.GetSQLResult(CheckMessage, "127.0.0.88"))
            Assert.True(silentCheck.Wait(20000))
            Assert.StartsWith("e", silentCheck.Result)
        End Using
        silent.Stop()
    End Sub

    <Fact>
    Public Sub LogPast30000CharactersIsResetBeforeTheNextEntry()
        Using form As New FrmMain
            form.TxtLog.Text = New String("x"c, 30001)
            form.Show()

            Assert.StartsWith("텍스트 박스 한게를 최과하여 리셋 되었습니다." & Format(Now, "yyyy-MM-dd"), form.TxtLog.Text)
            Assert.DoesNotContain("x", form.TxtLog.Text)
        End Using
    End Sub
End Class
