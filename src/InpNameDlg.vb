''' <summary>
''' Modal name-entry dialog: the caller fills m_Info1, m_Info2 and the initial m_Name, then calls
''' SetData to copy them into the controls. After an OK result, the caller reads the trimmed,
''' checked name back from m_Name.
''' </summary>
Public Class InpNameDlg
    Public m_Info1 As String     '１行目に表示するメッセージ
    Public m_Info2 As String     '２行目に表示するメッセージ
    Public m_Name As String      '入力された名前

    Public Sub SetData()
        '初期データを設定する
        LabelInfo1.Text = m_Info1
        LabelInfo2.Text = m_Info2
        TextName.Text = m_Name
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim name As String      '入力された名前

        name = Trim(TextName.Text)

        If name = "" Then
            MsgBox("名前を入力してください", MsgBoxStyle.Exclamation, "警告")
            Exit Sub
        End If

        ' Rejects names that contain either path separator, leaving m_Name unchanged.
        If name.IndexOf("/") <> -1 Or name.IndexOf("\") <> -1 Then
            MsgBox("無効な名前です", MsgBoxStyle.Exclamation, "警告")
            Exit Sub
        End If

        m_Name = name
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
