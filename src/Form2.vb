''' <summary>
''' Keeps a list of names and codes for SignUser.ini in the running assembly's folder. Loading fills
''' the ListView from the file's ";"-split lines. Button1 appends a trimmed name and code, and
''' Button2 removes a row. Button3 rewrites the whole file from the list and closes the form, so
''' edits reach the file only through Button3.
''' </summary>
Public Class Form2

    Private strPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ListView1.Columns.Add("姓名", 120, HorizontalAlignment.Left)
        ListView1.Columns.Add("编码", 120, HorizontalAlignment.Left)
        If File.Exists(strPath & "\SignUser.ini") Then
            Dim reader As New StreamReader(strPath & "\SignUser.ini")
            While Not reader.EndOfStream
                ' A line "张三;zs01" gives two fields and one row, while a line with no ";" has
                ' UBound 0 and is skipped.
                Dim str() As String = Split(reader.ReadLine, ";")
                If UBound(str) >= 1 Then ListView1.Items.Add(New ListViewItem(str))
            End While
            reader.Close()
            reader.Dispose()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If TextBox1.Text.Trim = "" Then
            MsgBox("请填写姓名！", MsgBoxStyle.Information, "警告")
            TextBox1.Focus()
            Exit Sub
        End If

        If TextBox2.Text.Trim = "" Then
            MsgBox("请填写编码！", MsgBoxStyle.Information, "警告")
            TextBox2.Focus()
            Exit Sub
        End If

        Me.ListView1.Items.Add(New ListViewItem(New String() {TextBox1.Text.Trim, TextBox2.Text.Trim}))
        TextBox1.Text = ""
        TextBox2.Text = ""

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Me.ListView1.SelectedItems.Count > 0 Then
            ' Only the first selected row is removed, however many are selected.
            Me.ListView1.Items.RemoveAt(Me.ListView1.SelectedItems(0).Index)
        End If

    End Sub

    ''' <summary>
    ''' Saves the list to SignUser.ini as "shown name;code" lines and closes the dialog.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' append:=False truncates the file, so it holds exactly the current rows, and an empty
        ' list leaves it empty.
        Dim writer As New StreamWriter(strPath & "\SignUser.ini", append:=False)
        For Each item As ListViewItem In ListView1.Items
            writer.WriteLine(item.Text & ";" & item.SubItems(1).Text)
        Next
        writer.Close()
        writer.Dispose()
        Me.Close()

    End Sub

End Class
