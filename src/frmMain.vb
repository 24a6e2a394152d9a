''' <summary>
''' Lists the names of the entries of one folder, optionally with its subfolders ahead of its files,
''' and offers menus to open another folder, rename the selected entry and change the view settings.
''' The public fields are the shared state. Load fills them from stored settings, and each handler
''' that changes them ends with ShowFileList, which rebuilds the list and the title from them. View
''' settings are written with SaveSetting under the same section and keys that Load reads, so they
''' carry over to the next start.
''' </summary>
Public Class frmMain
    Private Const APP_NAME As String = "Project"    '設定を保存するアプリケーション名 (アセンブリ名)
    Public m_strExDir As String             '現在表示しているフォルダ
    Public m_strDefaultExDir As String      '既定のフォルダ
    Public m_bShowFolder As Boolean         'サブフォルダ表示フラグ
    Public m_bDefaultExDir As Boolean       '起動時に既定のフォルダを表示する

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '設定を読み込む
        m_bShowFolder = GetSetting(APP_NAME, "View", "ShowFolder", "False")
        m_bDefaultExDir = GetSetting(APP_NAME, "View", "DefaultExDir", "False")
        m_strDefaultExDir = GetSetting(APP_NAME, "View", "DefaultExDirPath", "")

        '起動時は作業フォルダか既定のフォルダを表示する
        If m_bDefaultExDir Then
            m_strExDir = m_strDefaultExDir
        Else
            m_strExDir = CurDir()
        End If
        ShowFileList()
    End Sub

    Public Sub ShowFileList()
        '表示しているフォルダのファイルを一覧に表示する (サブフォルダ表示のときはサブフォルダを先に)
        Me.Text = m_strExDir
        ListFile.Items.Clear()
        ' Each group is sorted on its own, so a folder "sub" appears before a file "a.txt".
        If m_bShowFolder Then AddNames(IO.Directory.GetDirectories(m_strExDir))
        AddNames(IO.Directory.GetFiles(m_strExDir))
    End Sub

    Private Sub AddNames(ByVal paths() As String)
        Array.Sort(paths)
        For Each path As String In paths
            ' Only the bare name is kept, so the rename handler rebuilds the full path with
            ' Path.Combine(m_strExDir, ...).
            ListFile.Items.Add(IO.Path.GetFileName(path))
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

    '選択しているファイルまたはフォルダの名前を変更する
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
                ' Rename throws if the new name already exists; the message is shown and nothing
                ' is moved.
                Rename(IO.Path.Combine(m_strExDir, strName), IO.Path.Combine(m_strExDir, dlg.m_Name))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "警告")
            End Try
            ShowFileList()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        dlg.Dispose()
    End Sub

    '表示設定
    Private Sub MenuViewOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuViewOpt.Click
        Dim dlg As New ViewOptDlg

        dlg.m_strDefaultExDir = m_strDefaultExDir
        dlg.m_strExDir = m_strExDir
        dlg.m_bShowFolder = m_bShowFolder
        dlg.m_bDefaultExDir = m_bDefaultExDir
        dlg.SetData()

        If dlg.ShowDialog(Me) = DialogResult.OK Then
            m_bShowFolder = dlg.m_bShowFolder
            m_bDefaultExDir = dlg.m_bDefaultExDir
            m_strDefaultExDir = dlg.m_strDefaultExDir
            '設定を保存する
            SaveSetting(APP_NAME, "View", "ShowFolder", m_bShowFolder)
            SaveSetting(APP_NAME, "View", "DefaultExDir", m_bDefaultExDir)
            SaveSetting(APP_NAME, "View", "DefaultExDirPath", m_strDefaultExDir)
            ' m_strExDir is left as it is; the default folder only takes effect at the next Load.
            ShowFileList()
        End If
        dlg.Dispose()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub
End Class
