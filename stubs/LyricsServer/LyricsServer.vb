'Stand-in for the two lyrics sites Form1 searches, www.songlyrics.com and www.viewlyrics.com:
'an HTTP proxy on 127.0.0.1 (the program reaches it through http_proxy) that answers their song
'pages from the made-up songs in songs.txt. Start: LyricsServer PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module LyricsServer

    Public Class Song
        Public Artist As String
        Public Title As String
        Public Lines As New List(Of String)
    End Class

    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Serve(listener, LoadSongs(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "songs.txt")))
    End Sub

    Public Function LoadSongs(file As String) As List(Of Song)
        Dim songs As New List(Of Song)
        Dim current As Song = Nothing
        For Each line As String In IO.File.ReadAllLines(file)
            If line.StartsWith("#") Then Continue For
            If line.Trim() = "" Then
                current = Nothing
            ElseIf current Is Nothing Then
                Dim parts As String() = line.Split("|"c)
                current = New Song With {.Artist = parts(0).Trim(), .Title = parts(1).Trim()}
                songs.Add(current)
            Else
                current.Lines.Add(line)
            End If
        Next
        Return songs
    End Function

    ''' <summary>Answers each request in turn, for as long as the process runs.</summary>
    Public Sub Serve(listener As TcpListener, songs As List(Of Song))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim requestLine As String = reader.ReadLine()
                While Not String.IsNullOrEmpty(reader.ReadLine())
                End While
                Dim status As String = "404 Not Found"
                Dim page As String = "<html><body><h1>Not Found</h1></body></html>"
                Dim parts As String() = If(requestLine, "").Split(" "c)
                Dim url As Uri = Nothing
                If parts.Length = 3 AndAlso Uri.TryCreate(parts(1), UriKind.Absolute, url) Then
                    Dim found As String = FindPage(url, songs)
                    If found IsNot Nothing Then
                        status = "200 OK"
                        page = found
                    End If
                End If
                Dim body As Byte() = Encoding.UTF8.GetBytes(page)
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf &
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' The page of the song whose artist and title give the URL's path, case aside: on
    ''' songlyrics.com /Artist/Song-lyrics with spaces, apostrophes and brackets as "-", on
    ''' viewlyrics.com /lyrics/Song/Artist with spaces as "+". Nothing for any other URL.
    ''' </summary>
    Public Function FindPage(url As Uri, songs As List(Of Song)) As String
        Dim path As String = Uri.UnescapeDataString(url.AbsolutePath)
        For Each song As Song In songs
            If url.Host = "www.songlyrics.com" AndAlso String.Equals(path, "/" & Dashed(song.Artist) & "/" & Dashed(song.Title) & "-lyrics", StringComparison.OrdinalIgnoreCase) Then
                Return "<html><head><title>" & song.Title & "</title></head><body><p id=""songLyricsDiv"" class=""songLyricsV14"">" & Lyrics(song) & "</p></body></html>"
            End If
            If url.Host = "www.viewlyrics.com" AndAlso String.Equals(path, "/lyrics/" & song.Title.Replace(" ", "+") & "/" & song.Artist.Replace(" ", "+"), StringComparison.OrdinalIgnoreCase) Then
                Return "<html><head><title>" & song.Title & "</title></head><body><div id=""ctl00_cphBody_LyricsContent"">" & Lyrics(song) & "</div></body></html>"
            End If
        Next
        Return Nothing
    End Function

    Private Function Dashed(text As String) As String
        Return text.Replace(" ", "-").Replace("'", "-").Replace("(", "-").Replace(")", "-")
    End Function

    Private Function Lyrics(song As Song) As String
        Return String.Concat(song.Lines.Select(Function(line) line & "<br />" & vbLf))
    End Function
End Module
