''' <summary>
''' Runs batch signing end to end through Form1 against real files in the program folder. Drawing
''' creates a file whose first bytes decide whether the signer accepts it as a DWG. StartWithTwoRows
''' builds two signature rows through Form1's controls. Each test then clicks a button and checks
''' the .sign files, SignCert.ini and the result lines in TextBox1.
''' </summary>
Public Class BatchSignTests

    ''' <summary>
    ''' A head such as "AC1027" starts with the four bytes "AC10" that the DWG check needs, while
    ''' "text" fails it; deleting any old .sign file keeps earlier runs out of the assertions.
    ''' </summary>
    Private Function Drawing(ByVal name As String, ByVal head As String) As String
        Dim file As String = Path.Combine(ProgramDir, name)
        IO.File.WriteAllText(file, head & "rest of the drawing")
        IO.File.Delete(file & ".sign")
        Return file
    End Function

    Private Function StartWithTwoRows() As CADBatchSignSample.Form1
        Dim f = Start("甲" & vbCrLf & "证书甲" & vbCrLf, "张三;zs01" & vbCrLf & "李四;ls02" & vbCrLf)
        f.ComboBox2.SelectedIndex = 4
        f.ComboBox3.SelectedIndex = 0
        f.ComboBox5.SelectedIndex = 0
        f.TextBox2.Text = "2026.12.15"
        f.Button9.PerformClick()
        ' The expected rows "4,0,1,zs01,..." and "3,1,0,ls02,..." show the mapping: ComboBox2
        ' gives the role, ComboBox4 the count, ComboBox3 index 0 gives lock 1 and index 1 gives 0,
        ' and ComboBox7 gives the joint flag.
        f.ComboBox2.SelectedIndex = 3
        f.ComboBox4.SelectedIndex = 1
        f.ComboBox3.SelectedIndex = 1
        f.ComboBox5.SelectedIndex = 1
        f.ComboBox7.SelectedIndex = 1
        f.Button9.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub BatchSignThenRemoveAllSignatures()
        Dim files = {Drawing("one.dwg", "AC1027"), Drawing("two.dwg", "AC1032")}
        Using f = StartWithTwoRows()
            f.TextBox5.Text = "乙"
            f.TextBox6.Text = "证书乙"
            f.ListBox1.Items.AddRange(files)
            Assert.Equal({"提示"}, Click(f.Button1))
            Assert.Equal({"乙", "证书乙", "乙", "证书乙"}, IO.File.ReadAllLines(Path.Combine(ProgramDir, "SignCert.ini")))
            For Each file In files
                Assert.Equal({"证书乙" & vbTab & "乙" & vbTab & "4,0,1,zs01,2026.12.15,0", "证书乙" & vbTab & "乙" & vbTab & "3,1,0,ls02,2026.12.15,1"}, IO.File.ReadAllLines(file & ".sign"))
            Next
            Assert.Equal(files, f.TextBox1.Lines.Select(Function(l) Split(l, " : ")(0)))

            ' With both row lists cleared, Button5 leaves each .sign file empty.
            f.ListView1.Items.Clear()
            f.ListView2.Items.Clear()
            Assert.Equal({"提示"}, Click(f.Button5))
            For Each file In files
                Assert.Empty(IO.File.ReadAllLines(file & ".sign"))
            Next
            Assert.Equal({"乙", "证书乙"}, IO.File.ReadAllLines(Path.Combine(ProgramDir, "SignCert.ini")))
        End Using
    End Sub

    <Fact>
    Public Sub BatchSignReportsNonDrawingAndWarnsWithoutFiles()
        Using f = StartWithTwoRows()
            Assert.Equal({"警告"}, Click(f.Button1))
            Assert.Equal("返回码", f.TextBox1.Text)

            Dim files = {Drawing("text.dwg", "text"), Drawing("three.dwg", "AC1027")}
            f.ListBox1.Items.AddRange(files)
            Click(f.Button1)
            ' The non-drawing gets an error line and no .sign file, yet the next file still gets
            ' its two rows.
            Assert.Equal(files(0) & " : 错误：不是DWG文件", f.TextBox1.Lines(0))
            Assert.False(IO.File.Exists(files(0) & ".sign"))
            Assert.Equal(2, IO.File.ReadAllLines(files(1) & ".sign").Length)
        End Using
    End Sub

End Class
