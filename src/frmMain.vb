Public Class frmMain
    Public m_strExDir As String             '現在表示しているフォルダ

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '起動時は作業フォルダを表示する
        m_strExDir = CurDir()
        ShowFileList()
    End Sub

    Public Sub ShowFileList()
        '表示しているフォルダのファイルを一覧に表示する
        Dim names() As String

        Me.Text = m_strExDir
        ListFile.Items.Clear()
        names = IO.Directory.GetFiles(m_strExDir)
        Array.Sort(names)
        For Each name As String In names
            ListFile.Items.Add(IO.Path.GetFileName(name))
        Next
    End Sub

    'フォルダを開く
    Private Sub MenuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpen.Click
        FolderBrowserDialog1.SelectedPath = m_strExDir

        If FolderBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then
            m_strExDir = FolderBrowserDialog1.SelectedPath
            ShowFileList()
        End If
    End Sub

    '選択しているファイルの名前を変更する
    Private Sub MenuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRename.Click
        Dim dlg As InpNameDlg
        Dim strName As String       '変更前の名前

        If ListFile.SelectedIndex = -1 Then Exit Sub
        strName = ListFile.SelectedItem

        dlg = New InpNameDlg
        dlg.m_Info1 = "新しい名前を入力してください"
        dlg.m_Info2 = "変更前の名前: " & strName
        dlg.m_Name = strName
        dlg.SetData()

        If dlg.ShowDialog(Me) = DialogResult.OK Then
            Try
                Rename(IO.Path.Combine(m_strExDir, strName), IO.Path.Combine(m_strExDir, dlg.m_Name))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "警告")
            End Try
            ShowFileList()
        End If
        dlg.Dispose()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub
End Class
