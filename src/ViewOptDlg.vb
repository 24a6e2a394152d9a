' Edits the folder display options. The caller sets the four public fields and calls SetData to
' load them into the controls. On an OK result it reads back m_bShowFolder, m_bDefaultExDir and
' m_strDefaultExDir. m_strExDir is only read, as the source for the current-folder link. The two
' links that change the default folder are enabled only while the start-up default checkbox is
' checked.
Partial Public Class ViewOptDlg

    '--- ユーザー定義部分 --------------------------------------
    Public m_strDefaultExDir As String      '既定のフォルダ
    Public m_strExDir As String             '現在表示しているフォルダ
    Public m_bShowFolder As Boolean         'サブフォルダ表示フラグ
    Public m_bDefaultExDir As Boolean       '起動時に既定のフォルダを表示する
    '----------------------------------------------------------

    Public Sub SetData()
        '設定を読み込む
        ChkShowFolder.Checked = m_bShowFolder
        ChkDefaultExDir.Checked = m_bDefaultExDir
        TextDefaultExDir.Text = m_strDefaultExDir
        '
        LinkBrowseDir.Enabled = ChkDefaultExDir.Checked
        LinkCurDir.Enabled = ChkDefaultExDir.Checked
    End Sub

    '現在表示しているフォルダを今の既定のフォルダにする
    Private Sub LinkCurDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCurDir.LinkClicked
        TextDefaultExDir.Text = m_strExDir
    End Sub

    '起動時に既定のフォルダを表示するチェックボックス
    Private Sub ChkDefaultExDir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDefaultExDir.CheckedChanged
        LinkBrowseDir.Enabled = ChkDefaultExDir.Checked
        LinkCurDir.Enabled = ChkDefaultExDir.Checked
    End Sub

    '既定のフォルダを指定する
    Private Sub LinkBrowseDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBrowseDir.LinkClicked
        FolderBrowserDialog1.Description = "表示するフォルダを選択してください"
        '現在のフォルダを選択しておく
        FolderBrowserDialog1.SelectedPath = m_strDefaultExDir

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextDefaultExDir.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' A path is required only when the start-up default is on, so an empty path with the box
        ' unchecked is accepted.
        If ChkDefaultExDir.Checked = True And TextDefaultExDir.Text = "" Then
            MsgBox("既定のフォルダを選択してください", MsgBoxStyle.Exclamation, "警告")
            Exit Sub
        End If

        m_bShowFolder = ChkShowFolder.Checked
        m_bDefaultExDir = ChkDefaultExDir.Checked
        m_strDefaultExDir = TextDefaultExDir.Text
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
