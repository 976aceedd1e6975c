''' <summary>
''' Tests the name dialog both when Form1's Button11 opens it modally and when it is shown on its
''' own.
''' </summary>
Public Class Form2Tests

    <Fact>
    Public Sub NameMaintenanceSavesSignUserAndMainWindowReloads()
        Using f = Start()
            ' Two rows are added and the first is removed before Button3 saves and closes the
            ' dialog, after which Form1 shows only the remaining name and code.
            Dim captions = Click(f.Button11,
                Sub(m)
                    Dim d = DirectCast(m, CADBatchSignSample.Form2)
                    d.TextBox1.Text = "张三"
                    d.TextBox2.Text = "zs01"
                    d.Button1.PerformClick()
                    d.TextBox1.Text = "李四"
                    d.TextBox2.Text = "ls02"
                    d.Button1.PerformClick()
                    d.ListView1.Items(0).Selected = True
                    d.Button2.PerformClick()
                    d.Button3.PerformClick()
                End Sub)
            Assert.Equal({"姓名维护"}, captions)
            Assert.Equal({"李四;ls02"}, IO.File.ReadAllLines(Path.Combine(ProgramDir, "SignUser.ini")))
            Assert.Equal({"李四"}, f.ComboBox5.Items.Cast(Of String))
            Assert.Equal({"ls02"}, f.ComboBox6.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyCodeIsWarnedAndNotAdded()
        ' Shown modeless, the dialog itself is not caught by Click, so the only modal caught is
        ' the warning for the empty code.
        Using f = Start(), d As New CADBatchSignSample.Form2
            d.Show()
            d.TextBox1.Text = "王五"
            Assert.Equal({"警告"}, Click(d.Button1))
            Assert.Equal(0, d.ListView1.Items.Count)
        End Using
    End Sub

End Class
