' Stand-in for the program's mail server (secure.emailsrvr.com): SMTP on 127.0.0.1 with STARTTLS and AUTH, which
' accepts any login and keeps each message it receives, headers, body and attachments as sent, in <folder>/*.eml.
' Usage: SmtpServer <port> <certificate .pfx> <folder>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

''' <summary>
''' Main hands each loopback connection to Atender on its own background thread. Atender answers one
''' command per line, and after STARTTLS it rebuilds its reader and writer on the SslStream.
''' Contador, shared across threads, numbers the saved files.
''' </summary>
Module Program
    Private Certificado As X509Certificate2
    Private Carpeta As String
    Private Contador As Integer

    Sub Main(args As String())
        Certificado = X509CertificateLoader.LoadPkcs12FromFile(args(1), "")
        Carpeta = args(2)
        Directory.CreateDirectory(Carpeta)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SMTP stand-in listening on 127.0.0.1:" & args(0) & ", messages in " & Carpeta)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim th As New Thread(Sub() Atender(client)) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub

    Private Sub Atender(client As TcpClient)
        Dim flujo As Stream = client.GetStream()
        Dim lector As New StreamReader(flujo, Encoding.ASCII)
        Dim escritor As New StreamWriter(flujo, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
        Dim tls = False
        Try
            escritor.WriteLine("220 localhost ESMTP stand-in")
            Do
                Dim linea = lector.ReadLine()
                If linea Is Nothing Then Exit Do
                Dim orden = linea.Split(" "c)(0).ToUpperInvariant()
                Select Case orden
                    Case "EHLO"
                        escritor.WriteLine("250-localhost")
                        If Not tls Then escritor.WriteLine("250-STARTTLS")
                        escritor.WriteLine("250-AUTH LOGIN PLAIN")
                        escritor.WriteLine("250 8BITMIME")
                    Case "STARTTLS"
                        escritor.WriteLine("220 Ready to start TLS")
                        Dim ssl As New SslStream(flujo)
                        ' Mono's SmtpClient offers TLS 1.0 only (see openssl.cnf beside this file).
                        ssl.AuthenticateAsServer(Certificado, False, Authentication.SslProtocols.Tls Or Authentication.SslProtocols.Tls12 Or Authentication.SslProtocols.Tls13, False)
                        flujo = ssl
                        lector = New StreamReader(flujo, Encoding.ASCII)
                        escritor = New StreamWriter(flujo, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                        tls = True
                    Case "AUTH"
                        If linea.ToUpperInvariant().StartsWith("AUTH LOGIN") Then
                            escritor.WriteLine("334 VXNlcm5hbWU6")
                            lector.ReadLine()
                            escritor.WriteLine("334 UGFzc3dvcmQ6")
                            lector.ReadLine()
                        ElseIf linea.Split(" "c).Length < 3 Then
                            escritor.WriteLine("334 ")
                            lector.ReadLine()
                        End If
                        escritor.WriteLine("235 Authentication successful")
                    Case "DATA"
                        escritor.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim sb As New StringBuilder
                        Do
                            Dim l = lector.ReadLine()
                            If l Is Nothing OrElse l = "." Then Exit Do
                            sb.Append(If(l.StartsWith(".."), l.Substring(1), l)).Append(vbCrLf)
                        Loop
                        Dim n = Interlocked.Increment(Contador)
                        File.WriteAllText(Path.Combine(Carpeta, Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & n & ".eml"), sb.ToString())
                        escritor.WriteLine("250 OK queued")
                    Case "QUIT"
                        escritor.WriteLine("221 Bye")
                        Exit Do
                    ' These get 250 with nothing checked, and DATA is taken even with no MAIL or
                    ' RCPT before it, where a real server answers 503.
                    Case "HELO", "MAIL", "RCPT", "RSET", "NOOP"
                        escritor.WriteLine("250 OK")
                    Case Else
                        escritor.WriteLine("502 Command not implemented")
                End Select
            Loop
        Catch ex As Exception
            Console.WriteLine("SMTP: " & ex.Message)
        Finally
            client.Close()
        End Try
    End Sub
End Module
