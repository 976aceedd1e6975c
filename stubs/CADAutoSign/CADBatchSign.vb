' Stand-in for CADAutoSign.CADBatchSign, the maker's CAD signing library, which can't be had here.
' A DWG can't be edited without a CAD system, so a drawing's signatures are kept in a text file
' beside it (drawing path & ".sign"): one line a signature, "certificate<Tab>signer<Tab>row", where
' row is "role,count,lock,signer code,date,joint" as in the sign mark.

Public Class CADBatchSign

    ''' <summary>
    ''' Signs each file in list order: removal mode 0 keeps its signatures, 1 removes all, 2 removes
    ''' those not made with this certificate; then each mark row (rows split on ";") adds one, but
    ''' a row whose role is 100. Returns a line per file: its path and its result.
    ''' </summary>
    Public Function AddBatchSign(ByVal files As List(Of String), ByVal strCert As String, ByVal strSigner As String, ByVal intMode As Integer, ByVal strSignMark As String) As String

        Dim rows As New List(Of String)
        Dim strMarkError As String = ""
        For Each strRow As String In Split(strSignMark, ";")
            Dim f() As String = Split(strRow, ",")
            If f.Length = 6 AndAlso f(0) = "100" Then Continue For
            If f.Length <> 6 OrElse Not (InRange(f(0), 5) And InRange(f(1), 2) And InRange(f(2), 1) And InRange(f(5), 1)) Then
                strMarkError = "错误：签名标记无效（" & strRow & "）"
                Exit For
            End If
            rows.Add(strCert & vbTab & strSigner & vbTab & strRow)
        Next

        Dim result As New List(Of String)
        For Each strFile As String In files
            Dim strResult As String
            If Not File.Exists(strFile) Then
                strResult = "错误：文件不存在"
            ElseIf Not IsDwg(strFile) Then
                strResult = "错误：不是DWG文件"
            ElseIf strMarkError <> "" Then
                strResult = strMarkError
            Else
                Dim strSignFile As String = strFile & ".sign"
                Dim signs As New List(Of String)
                If intMode <> 1 AndAlso File.Exists(strSignFile) Then
                    For Each strLine As String In File.ReadAllLines(strSignFile)
                        If intMode = 0 OrElse Split(strLine, vbTab)(0) = strCert Then signs.Add(strLine)
                    Next
                End If
                signs.AddRange(rows)
                File.WriteAllLines(strSignFile, signs)
                strResult = "成功，共 " & signs.Count & " 个签名"
            End If
            result.Add(strFile & " : " & strResult)
        Next
        Return Join(result.ToArray, vbCrLf)

    End Function

    Private Function InRange(ByVal strValue As String, ByVal intMax As Integer) As Boolean
        Dim n As Integer
        Return Integer.TryParse(strValue, n) AndAlso n >= 0 AndAlso n <= intMax
    End Function

    Private Function IsDwg(ByVal strFile As String) As Boolean
        Dim head(3) As Byte
        Using fs As New FileStream(strFile, FileMode.Open, FileAccess.Read)
            Return fs.Read(head, 0, 4) = 4 AndAlso System.Text.Encoding.ASCII.GetString(head) = "AC10"
        End Using
    End Function

End Class
