''' <summary>
''' Builds the fixtures the tests share and lets them answer modal windows, which would otherwise
''' hold the test inside ShowDialog or MsgBox until closed.
''' </summary>
Module TestUtil

    '一時フォルダを作り、指定したファイルを置く
    Function MakeDir(ByVal ParamArray files() As String) As String
        ' A random name gives each call a fresh folder.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        For Each f As String In files
            File.WriteAllText(Path.Combine(dir, f), f)
        Next
        Return dir
    End Function

    'メインウィンドウを Main と同じように作り、指定したフォルダを表示する
    Function ShowMain(ByVal dir As String) As frmMain
        ShowMain = New frmMain()
        ShowMain.Show()
        ' Show runs Load, which sets m_strExDir from the settings, so the folder is set only
        ' afterwards and the list is rebuilt.
        ShowMain.m_strExDir = dir
        ShowMain.ShowFileList()
    End Function

    ' Runs act; each form that opens above owner meanwhile (a dialog or a MsgBox) is handed to reply.
    ' Returns how many were.
    Function Answer(ByVal owner As Form, ByVal act As Action, ByVal reply As Action(Of Form)) As Integer
        Dim count As Integer = 0
        ' A Windows Forms timer ticks on the UI thread and keeps ticking inside the modal loop
        ' that act starts, so reply runs while that window is up.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If top IsNot owner AndAlso top.Visible Then
                                       count += 1
                                       reply(top)
                                   End If
                               End Sub
        timer.Start()
        act()
        timer.Dispose()
        Return count
    End Function

    'リンクをクリックする
    Sub ClickLink(ByVal link As LinkLabel)
        ' OnLinkClicked is not public, so it is called through reflection with the first link to
        ' raise LinkClicked.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

End Module
