Imports System
Imports System.IO
Imports System.Net.Sockets
Imports System.Net
Imports System.Text
Public Class FrmMain
    '수신버퍼
    Const m_gRecBufSize = 1024

    '포트
    Public Const SERVERPORT = 50004

    '수신대기시간(ms)
    Const m_gRecTimeout = 5000

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '=======================================================
        '이중실행 방지
        '=======================================================
        Dim p() As System.Diagnostics.Process
        p = System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)
        ' The current process is included in the list, so a zero-based upper bound above 0 means
        ' another copy with the same process name is already running.
        If UBound(p) > 0 Then
            MessageBox.Show("[ERR] 프로그램이 이미 실행중입니다.", "중복실행")
            End
        End If

        Text = Text & " v" & Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        '=======================================================
        '소켓서버로 응답확인
        '=======================================================
        ServerSend()
    End Sub

    'PDA에 수신확인 Event 설정
    Private Sub IntavalChange()
    End Sub

    '서버 응답확인
    Private Sub ServerSend()
        AddLog(Format(Now, "yyyy-MM-dd HH:mm:ss") & " 소켓서버 상태 체크시작...")

        '답변이 없는 서버를 체크
        For Each pnl As System.Windows.Forms.Control In Panel2.Controls

            'Label이 있는 경우만 실행
            If pnl.Controls(0).Visible = True Then
                ' The label holds only the last part of the address. Panels whose label is hidden
                ' are skipped and keep their designer colour.
                Dim tmpip As String = pnl.Controls(0).Text

                '아이피가 입력되어있고 전송확인후 판단
                If tmpip <> "" AndAlso TestSend(My.Settings.ServerIpPrefix & tmpip) = True Then
                    pnl.BackColor = Color.SteelBlue
                Else
                    pnl.BackColor = Color.Red
                End If

            End If
        Next
    End Sub

    Private Function TestSend(ByVal IP As String) As Boolean
        Dim tmpInfo As String
        TestSend = False
        Try
            tmpInfo = ""
            tmpInfo = tmpInfo & "jegocs_elvevan" & vbTab & "00" & vbTab & "777" & vbTab & "2" & vbCr
            ' The time is appended as minutes and seconds, for example 12:34:56 gives "34:56".
            tmpInfo = tmpInfo & Format(Now, "mm:ss")

            tmpInfo = GetSQLResult(tmpInfo, IP)
            ' Only the exact reply "good", after trimming, counts as a live server.
            If Trim(tmpInfo) = "good" Then
                AddLog(Format(Now, "yyyy-MM-dd HH:mm:ss") & " [OK] " & IP & " 소켓서버 정상")
                TestSend = True
            Else
                AddLog(Format(Now, "yyyy-MM-dd HH:mm:ss") & " [ERR] " & IP & " 소켓서버 응답없음!")
                TestSend = False
            End If
        Catch ex As Exception
            TestSend = False
            MessageBox.Show(ex.Message)
        End Try
    End Function


    Private Sub AddLog(ByVal sLog As String)
        Try
            ' Past 30000 characters, the whole log is replaced by a single notice line before the
            ' new entry is added.
            If Len(TxtLog.Text) > 30000 Then
                TxtLog.Text = "텍스트 박스 한게를 최과하여 리셋 되었습니다."
            End If
            TxtLog.SelectionStart = Len(TxtLog.Text)
            TxtLog.SelectedText = sLog & vbCrLf
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ' ====================================================================================================
    ' 함 수 명: GetSQLResult
    ' 기    능: 접속 체크
    ' 인    수: ByVal SendMsg As String    'STX 와 ETX없는 실제 전송메시지
    ' 설    명: STX , ETX 포함 
    ' 반 환 값: 서버의 응답 
    ' 작 성 일: 2013.05.17
    ' ====================================================================================================
    Public Function GetSQLResult(ByVal SendMsg As String, ByVal IP As String) As String


        ' A VB array bound gives 1025 elements, and the read below asks for at most 1024 bytes.
        Dim recBytes(m_gRecBufSize) As [Byte]   '수신받은 바이트 배열
        Dim sendBytes As [Byte]()   '전송할 바이트 배열
        Dim socketstring As String = "" 'client socket 체크 결과 변수
        Dim bytes As Int32 = 0
        Dim client As TcpClient = Nothing

        ' TCP/IP 통신에서 네트웍 스트림을 처리하기 위한 클래스
        Dim Stream As Stream = Nothing

        '서버주소는 조작함수에 있음 (서버가 현재 이동중 + 리부트 때문)
        Dim AddressIP As IPAddress = IPAddress.Parse(IP)
        ' Create a TcpClient.
        Try
            client = New TcpClient
            client.ReceiveTimeout = m_gRecTimeout

            ' Connect blocks the UI thread, so servers are checked one after another.
            client.Connect(New IPEndPoint(AddressIP, SERVERPORT))

            ' Get a client stream for reading and writing.
            Stream = client.GetStream()

            SendMsg = SendMsg & ChrW(3)    'ETX(3) 설정
            ' Encoding.Default is the system ANSI code page.
            sendBytes = System.Text.Encoding.Default.GetBytes(SendMsg)   '전송할 문자열을 바이트배열로

            ' Send the message to the connected TcpServer. 
            Stream.Write(sendBytes, 0, sendBytes.Length)

            ' Read the first batch of the TcpServer response bytes.
            bytes = Stream.Read(recBytes, 0, recBytes.Length - 1)

            '문자로 변환
            Try
                ' The final byte read is left out of the result, so 5 bytes read gives 4
                ' characters. If the server sends nothing, the count becomes -1 and GetString
                ' throws, and an empty string is returned.
                socketstring = System.Text.Encoding.Default.GetString(recBytes, 0, bytes - 1)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        Catch ex As Exception
            ' The "e" prefix means a failure text can never equal "good".
            socketstring = "e" & ex.Message
        Finally
            If client IsNot Nothing Then
                client.Close()
                client = Nothing
            End If

        End Try

        Return socketstring
    End Function


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '=======================================================
        '소켓서버로 응답확인
        '=======================================================
        ServerSend()
    End Sub

    Private Sub CmbSendTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbSendTime.SelectedIndexChanged
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        ServerSend()

    End Sub

    Private Sub btnIp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIp.Click


        ' The typed text is used as a full address. If it cannot be parsed, the exception reaches
        ' TestSend, which shows it and returns False.
        Dim tmpip = InputBox("체크할 서버의 IP를 입력하세요.", "서버IP입력", My.Settings.ServerIpPrefix & "87")
        If tmpip = "" Then Exit Sub

        '전송확인후 판단
        If TestSend(tmpip) = True Then
            MessageBox.Show(tmpip & " 서버는 정상작동중입니다.", "정상")
        Else
            MessageBox.Show(tmpip & " 서버는 응답이 없습니다!", "응답없음", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If

    End Sub


End Class
