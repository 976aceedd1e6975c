' Drives a batch-signing form for drawing files: the user builds a file list in ListBox1 and a
' list of signature rows, and the buttons pass these to CADBatchSign.AddBatchSign, showing its
' returned text in TextBox1. Each signature row is stored twice at the same index: as display text
' in ListView1 and as codes in ListView2, and only ListView2 is packed into the mark string.
' Before each run, the signer and certificate from TextBox5 and TextBox6 are saved to SignCert.ini
' beside the executable, and they are read back on load. Signer names and codes come from
' SignUser.ini, which is reloaded after the Form2 dialog closes.
Imports CADAutoSign
Imports System.IO
Imports System.Reflection


Public Class Form1

    ''' <summary>
    ''' Checks that there is at least one file, one signature row and a signer and certificate,
    ''' saves them, packs the rows and runs the batch signing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If ListBox1.Items.Count <= 0 Then
            MsgBox("请添加批签图形文件！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If ListView1.Items.Count <= 0 Then
            MsgBox("请设置签名角色等参数！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If TextBox5.Text = "" Or TextBox6.Text = "" Then
            MsgBox("批签签名者或者数字证书不能为空！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        Dim strPath As String
        strPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Writes one signer and certificate pair per ListView1 row. The row check above guarantees
        ' at least one pair, and Form1_Load keeps only the last pair it reads.
        Dim writer As New StreamWriter(strPath & "\SignCert.ini", append:=False)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            writer.WriteLine(Me.TextBox5.Text)
            writer.WriteLine(Me.TextBox6.Text)
        Next
        writer.Close()
        writer.Dispose()

        ' Rows are joined with ";" and fields with ",". The ListView2 columns are reordered to
        ' role, count, lock, code, date, union. For example, role index 1, count index 0, code A,
        ' lock 0, date d and union 0 gives "1,0,0,A,d,0".
        Dim strSignMark As String = ""
        For intIndex = 0 To ListView2.Items.Count - 1
            If strSignMark = "" Then
                strSignMark = ListView2.Items(intIndex).SubItems(0).Text & "," & ListView2.Items(intIndex).SubItems(1).Text & "," & ListView2.Items(intIndex).SubItems(3).Text & "," & ListView2.Items(intIndex).SubItems(2).Text & "," & ListView2.Items(intIndex).SubItems(4).Text & "," & ListView2.Items(intIndex).SubItems(5).Text
            Else
                strSignMark = strSignMark & ";" & ListView2.Items(intIndex).SubItems(0).Text & "," & ListView2.Items(intIndex).SubItems(1).Text & "," & ListView2.Items(intIndex).SubItems(3).Text & "," & ListView2.Items(intIndex).SubItems(2).Text & "," & ListView2.Items(intIndex).SubItems(4).Text & "," & ListView2.Items(intIndex).SubItems(5).Text
            End If
        Next

        Dim mylist As List(Of String) = New List(Of String)
        ' Copies the paths in ListBox1 order, as plain strings.
        For i = 1 To ListBox1.Items.Count
            mylist.Add(ListBox1.Items(i - 1).ToString)
        Next

        Dim cs As New CADAutoSign.CADBatchSign
        ' ComboBox1's index is passed as the mode. Form1_Load sets it to 2.
        TextBox1.Text = cs.AddBatchSign(mylist, TextBox6.Text, Me.TextBox5.Text, ComboBox1.SelectedIndex, strSignMark)
        cs = Nothing

        MsgBox("执行完毕！", MsgBoxStyle.Information, "提示")

    End Sub

    ''' <summary>
    ''' Decodes the Base64 text in a(1) and writes the bytes to the path in a(0).
    ''' </summary>
    Private Function SaveBase64File(ByVal ParamArray a() As String) As Boolean

        Dim strSaveFilePath As String = a(0)
        ' FileMode.CreateNew throws an IOException if the target file already exists, so an
        ' existing file is never overwritten.
        Dim fs As New FileStream(strSaveFilePath, FileMode.CreateNew)
        Dim array As Byte() = Convert.FromBase64String(a(1))
        fs.Write(array, 0, array.Length)
        fs.Close()

    End Function

    ''' <summary>
    ''' End stops the whole application at once, without the normal form-closing sequence.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        End

    End Sub

    ''' <summary>
    ''' UBound gives the last index, so passing three values shows 2.
    ''' </summary>
    Private Sub ShowUpperBound(ByVal ParamArray values() As Integer)
        MsgBox(UBound(values))
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' FileName is cleared so the previous choice is not prefilled. The first filter entry
        ' (DWG) is the default. Paths are appended without a duplicate check, so the same file
        ' picked twice appears twice.
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "DWG文件 (*.dwg)|*.dwg|所有文件 (*.*)|*.*"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()

        If result = DialogResult.OK Then

            For Each strFileName As String In OpenFileDialog1.FileNames
                ListBox1.Items.Add(strFileName)
            Next

        End If

    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick

        ' SelectedIndex is -1 when nothing is selected, and RemoveAt would throw on that value.
        If Me.ListBox1.SelectedIndex >= 0 Then
            Me.ListBox1.Items.RemoveAt(Me.ListBox1.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Removes signatures from the listed files. This needs no signature rows, so only the files
    ''' and the signer and certificate are checked.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If ListBox1.Items.Count <= 0 Then
            MsgBox("请添加删除全部签名的图形文件！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If TextBox5.Text = "" Or TextBox6.Text = "" Then
            MsgBox("批签签名者或者数字证书不能为空！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        Dim strPath As String
        strPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Dim writer As New StreamWriter(strPath & "\SignCert.ini", append:=False)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            writer.WriteLine(Me.TextBox5.Text)
            writer.WriteLine(Me.TextBox6.Text)
        Next
        ' With no rows, the loop above writes nothing, so this still leaves one pair for
        ' Form1_Load to restore.
        If ListView1.Items.Count = 0 Then
            writer.WriteLine(Me.TextBox5.Text)
            writer.WriteLine(Me.TextBox6.Text)
        End If
        writer.Close()
        writer.Dispose()

        ' A fixed mark string is passed instead of packing ListView2, which is why ListView2 is
        ' never consulted here.
        Dim strSignMark As String = "100,100,100,100,100,100"

        Dim mylist As List(Of String) = New List(Of String)
        For i = 1 To ListBox1.Items.Count
            mylist.Add(ListBox1.Items(i - 1).ToString)
        Next

        Dim cs As New CADAutoSign.CADBatchSign
        ' Removal mode 1 removes all signatures, whatever ComboBox1 says.
        TextBox1.Text = cs.AddBatchSign(mylist, TextBox6.Text, Me.TextBox5.Text, 1, strSignMark)
        cs = Nothing

        MsgBox("执行完毕！", MsgBoxStyle.Information, "提示")

    End Sub

    ''' <summary>
    ''' Fills ComboBox5 with shown names and ComboBox6 with codes at matching indexes. Button9
    ''' relies on this to look up a code by ComboBox5's index. Clearing first keeps repeated calls
    ''' from duplicating entries.
    ''' </summary>
    Private Sub SetSignUserList()
        ComboBox5.Items.Clear()
        ComboBox6.Items.Clear()
        Dim strPath As String
        strPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        If File.Exists(strPath + "\SignUser.ini") Then
            Dim reader As New StreamReader(strPath & "\SignUser.ini")
            While Not reader.EndOfStream
                ' Each line must be "shown name;code". A line without ";" (a blank one too) is skipped.
                Dim str() As String = Split(reader.ReadLine, ";")
                If UBound(str) < 1 Then Continue While
                ComboBox5.Items.Add(str(0))
                ComboBox6.Items.Add(str(1))
            End While
            reader.Close()
            reader.Dispose()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strPath As String
        strPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        If File.Exists(strPath & "\SignCert.ini") = True Then
            Dim reader As New StreamReader(strPath & "\SignCert.ini")
            ' Lines are read in pairs, and each pair overwrites the last, so only the final pair
            ' remains. With an odd line count, the last ReadLine returns Nothing.
            While Not reader.EndOfStream
                Me.TextBox5.Text = reader.ReadLine
                Me.TextBox6.Text = reader.ReadLine
            End While
            reader.Close()
            reader.Dispose()
        End If

        ' Sets the default selections. ComboBox3 index 1 becomes lock flag 0 in Button9.
        ComboBox1.SelectedIndex = 2
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 1
        ComboBox4.SelectedIndex = 0
        ComboBox7.SelectedIndex = 0
        ListView1.Columns.Add("角色", 50, HorizontalAlignment.Center)
        ListView1.Columns.Add("签名个数", 80, HorizontalAlignment.Center)
        ListView1.Columns.Add("姓名", 60, HorizontalAlignment.Left)
        ListView1.Columns.Add("锁定", 50, HorizontalAlignment.Center)
        ListView1.Columns.Add("联合", 50, HorizontalAlignment.Center)
        ListView1.Columns.Add("签名日期", 80, HorizontalAlignment.Left)
        ' ListView2 puts the date before the union column, matching the order in which Button9
        ' adds item2's subitems. Button1 reads these by position.
        ListView2.Columns.Add("角色", 50, HorizontalAlignment.Center)
        ListView2.Columns.Add("签名个数", 80, HorizontalAlignment.Center)
        ListView2.Columns.Add("姓名", 60, HorizontalAlignment.Left)
        ListView2.Columns.Add("锁定", 50, HorizontalAlignment.Center)
        ListView2.Columns.Add("签名日期", 80, HorizontalAlignment.Left)
        ListView2.Columns.Add("联合", 50, HorizontalAlignment.Center)

        SetSignUserList()
        ' The date is stored as text in year.month.day form and passed through unchanged.
        Me.TextBox2.Text = Format(Now, "yyyy.MM.dd")

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        If Me.ListBox1.SelectedIndex >= 0 Then
            Me.ListBox1.Items.RemoveAt(Me.ListBox1.SelectedIndex)
        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' The index is read from ListView1's selection and ListView2 is trimmed first. Removing
        ' the ListView1 row first would clear that selection, and SelectedItems(0) would then
        ' fail. This keeps the two lists aligned.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Me.ListView2.Items.RemoveAt(Me.ListView1.SelectedItems(0).Index)
            Me.ListView1.Items.RemoveAt(Me.ListView1.SelectedItems(0).Index)
        End If

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' These ranges match the index values the codes in ListView2 can take. For example, the
        ' role index must be 0 to 5.
        If Me.ComboBox2.SelectedIndex < 0 Or Me.ComboBox2.SelectedIndex > 5 Then
            MsgBox("请选择签名角色！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If Me.ComboBox4.SelectedIndex < 0 Or Me.ComboBox4.SelectedIndex > 2 Then
            MsgBox("请选择签名个数！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If Me.ComboBox3.SelectedIndex < 0 Or Me.ComboBox3.SelectedIndex > 1 Then
            MsgBox("请选择是否内容锁定！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If Me.ComboBox5.SelectedIndex < 0 Then
            MsgBox("请选择签名者（姓名）！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If

        If Me.ComboBox7.SelectedIndex < 0 Then
            MsgBox("请选择联合图标选项！", MsgBoxStyle.Information, "警告")
            Exit Sub
        End If


        If TextBox2.Text.Trim = "" Then
            MsgBox("请填写签名日期！", MsgBoxStyle.Information, "警告")
            TextBox2.Focus()
            Exit Sub
        End If

        ' Display row for ListView1, holding the visible combo box texts.
        Dim item1 As New ListViewItem(Me.ComboBox2.Text)
        item1.SubItems.Add(Me.ComboBox4.Text)
        item1.SubItems.Add(Me.ComboBox5.Text)
        item1.SubItems.Add(Me.ComboBox3.Text)
        item1.SubItems.Add(Me.ComboBox7.Text)
        item1.SubItems.Add(Me.TextBox2.Text)
        Me.ListView1.Items.Add(item1)

        ' Code row for ListView2 at the same index. It stores selection indexes and the signer
        ' code rather than the visible texts.
        Dim item2 As New ListViewItem(Me.ComboBox2.SelectedIndex)
        item2.SubItems.Add(Me.ComboBox4.SelectedIndex)
        ' ComboBox6 runs parallel to ComboBox5, so the selected name's index gives its code.
        item2.SubItems.Add(Me.ComboBox6.Items.Item(Me.ComboBox5.SelectedIndex))
        ' Inverts the selection, so index 0 gives 1 and index 1 gives 0.
        item2.SubItems.Add(1 - Me.ComboBox3.SelectedIndex)
        item2.SubItems.Add(Me.TextBox2.Text)
        item2.SubItems.Add(Me.ComboBox7.SelectedIndex)
        Me.ListView2.Items.Add(item2)

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ListBox1.Items.Clear()

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' ShowDialog blocks until Form2 closes. The signer list is then rebuilt from SignUser.ini.
        Dim f As New Form2
        f.ShowDialog()
        SetSignUserList()

    End Sub

End Class
