''' <summary>
''' Finds a comic image address in page HTML and saves the images into a folder. geturl must run
''' before download, because it sets the shared url and mode that download reads. In mode 1, url
''' holds only the prefix that comes before "01.jpg".
''' </summary>
Module Module1
    Public url As String
    Public mode As UShort


    ''' <summary>
    ''' 判断url是否是须要的url 
    ''' </summary>
    Public Function isurl(ByVal url As String) As Boolean
        ' InStr returns 0 when absent; both parts must occur anywhere in url.
        If InStr(url, "http://comic.qq.com/a/") = False Or InStr(url, ".htm") = False Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' 从页面找出图片地址：有4000x7000的是模式2，否则以01.jpg结尾的是模式1
    ''' </summary>
    Public Function geturl(ByVal html As String) As Boolean
        Dim i As Integer = InStr(html, "4000x7000")
        Dim j As Integer
        If i > 0 Then
            mode = 2
            j = InStr(i, html, """")
        Else
            ' Here i marks the start of "01.jpg", so j = i ends the address just before that name.
            i = InStr(html, "01.jpg""")
            If i = 0 Then Return False
            mode = 1
            j = i
        End If
        i = InStrRev(html, """", i) + 1
        url = Mid(html, i, j - i)
        Return True
    End Function

    ''' <summary>
    ''' 把图片存到path，返回存了几张
    ''' </summary>
    Public Function download(ByVal path As String) As Integer
        Dim web As New System.Net.WebClient
        If mode = 2 Then
            IO.File.WriteAllBytes(IO.Path.Combine(path, Mid(url, InStrRev(url, "/") + 1)), web.DownloadData(url))
            Return 1
        End If
        Dim n As Integer = 0
        Try
            Do
                Dim name As String = Format(n + 1, "00") & ".jpg"
                ' Fetches 01.jpg, 02.jpg and so on until a request throws WebException, which ends
                ' the loop with n as the count saved.
                IO.File.WriteAllBytes(IO.Path.Combine(path, name), web.DownloadData(url & name))
                n = n + 1
            Loop
        Catch ex As System.Net.WebException
        End Try
        Return n
    End Function


End Module
