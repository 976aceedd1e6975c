''' <summary>
''' Checks Form1's start-up state and its file and signature-row lists, with each test starting from
''' ini files written by Start.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartRestoresSignerAndNamesAndSetsDefaults()
        ' SignCert.ini holds two signer and certificate pairs, and the assertions show the last
        ' pair is the one restored.
        Using f = Start("甲" & vbCrLf & "证书甲" & vbCrLf & "乙" & vbCrLf & "证书乙" & vbCrLf, "张三;zs01" & vbCrLf & "李四;ls02" & vbCrLf)
            Assert.Equal("乙", f.TextBox5.Text)
            Assert.Equal("证书乙", f.TextBox6.Text)
            ' SignUser.ini lines split into two parallel combo boxes, names and codes, in file
            ' order.
            Assert.Equal({"张三", "李四"}, f.ComboBox5.Items.Cast(Of String))
            Assert.Equal({"zs01", "ls02"}, f.ComboBox6.Items.Cast(Of String))
            Assert.Equal({2, 0, 1, 0, 0}, {f.ComboBox1.SelectedIndex, f.ComboBox2.SelectedIndex, f.ComboBox3.SelectedIndex, f.ComboBox4.SelectedIndex, f.ComboBox7.SelectedIndex})
            Assert.Equal(Now.ToString("yyyy.MM.dd"), f.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveSelectedFileThenClearList()
        Using f = Start()
            f.ListBox1.Items.AddRange({"a.dwg", "b.dwg", "c.dwg"})
            f.ListBox1.SelectedIndex = 1
            ' Button8 removes the selected file, and Button10 clears the list.
            f.Button8.PerformClick()
            Assert.Equal({"a.dwg", "c.dwg"}, f.ListBox1.Items.Cast(Of String))
            f.Button10.PerformClick()
            Assert.Equal(0, f.ListBox1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AddSignatureRowShowsTextsAndKeepsIndexesAndCode()
        Using f = Start(, "张三;zs01" & vbCrLf & "李四;ls02" & vbCrLf)
            ' Before any row fields are chosen, Button9 warns and adds to neither list.
            Assert.Equal({"警告"}, Click(f.Button9))
            Assert.Equal(0, f.ListView1.Items.Count + f.ListView2.Items.Count)

            f.ComboBox2.SelectedIndex = 4
            f.ComboBox4.SelectedIndex = 1
            f.ComboBox5.SelectedIndex = 1
            f.ComboBox3.SelectedIndex = 0
            f.ComboBox7.SelectedIndex = 1
            f.TextBox2.Text = "2026.12.01"
            f.Button9.PerformClick()
            ' ListView1 holds display texts, while ListView2 holds the same row as indexes plus
            ' the chosen name's code, in the order role, count, code, lock, date, joint.
            Assert.Equal({"设计", "第1个/共2个", "李四", "锁定", "辅设", "2026.12.01"}, Texts(f.ListView1.Items(0)))
            Assert.Equal({"4", "1", "ls02", "1", "2026.12.01", "1"}, Texts(f.ListView2.Items(0)))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteSignatureRowFromBothLists()
        Using f = Start(, "张三;zs01" & vbCrLf & "李四;ls02" & vbCrLf)
            f.ComboBox5.SelectedIndex = 0
            f.Button9.PerformClick()
            f.ComboBox5.SelectedIndex = 1
            f.Button9.PerformClick()
            f.ListView1.Items(0).Selected = True
            ' Deleting the first row in ListView1 also removes the first row of ListView2, so the
            ' two lists stay aligned by position.
            f.Button7.PerformClick()
            Assert.Equal("李四", f.ListView1.Items.Cast(Of ListViewItem).Single.SubItems(2).Text)
            Assert.Equal("ls02", f.ListView2.Items.Cast(Of ListViewItem).Single.SubItems(2).Text)
        End Using
    End Sub

    ''' <summary>
    ''' SubItems includes the item's own text as its first entry, so every column is returned.
    ''' </summary>
    Private Function Texts(ByVal item As ListViewItem) As IEnumerable(Of String)
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)
    End Function

End Class
