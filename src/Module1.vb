Module Module1
    Public url As String
    Public wmodle As UShort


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


End Module
