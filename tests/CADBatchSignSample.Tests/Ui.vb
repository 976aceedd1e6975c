''' <summary>
''' Starts Form1 as the program does, with the given SignCert.ini and SignUser.ini beside it, and
''' clicks buttons while closing the modal windows they open.
''' </summary>
Public Module Ui

    Public ReadOnly ProgramDir As String = Path.GetDirectoryName(GetType(CADBatchSignSample.Form1).Assembly.Location)

    ''' <summary>Writes each ini file, or deletes it where its text is Nothing, then shows Form1.</summary>
    Public Function Start(Optional ByVal signCert As String = Nothing, Optional ByVal signUser As String = Nothing) As CADBatchSignSample.Form1
        For Each pair In {({"SignCert.ini", signCert}), ({"SignUser.ini", signUser})}
            Dim file As String = Path.Combine(ProgramDir, pair(0))
            If pair(1) Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, pair(1))
        Next
        Dim f As New CADBatchSignSample.Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Clicks the button; each modal window that opens meanwhile is handed to onModal, then closed.
    ''' Returns their captions.
    ''' </summary>
    Public Function Click(ByVal button As Button, Optional ByVal onModal As Action(Of Form) = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim handled As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each m As Form In Application.OpenForms.Cast(Of Form).ToList
                    If m.Modal AndAlso Not handled.Contains(m) Then
                        handled.Add(m)
                        captions.Add(m.Text)
                        If onModal IsNot Nothing Then onModal(m)
                        m.Close()
                    End If
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return captions
    End Function

End Module
