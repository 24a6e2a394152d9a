''' <summary>
''' Checks that both links follow the default-folder checkbox, that OK without a default folder
''' warns and keeps the dialog open, that LinkCurDir copies the shown folder, and that Cancel writes
''' nothing back.
''' </summary>
Public Class ViewOptDlgTests

    <Fact>
    Public Sub LinksFollowTheCheckboxAndOkNeedsAFolder()
        Using dlg As New ViewOptDlg()
            dlg.m_strExDir = "/shown"
            dlg.m_strDefaultExDir = ""
            dlg.SetData()
            dlg.Show()
            Assert.False(dlg.LinkBrowseDir.Enabled Or dlg.LinkCurDir.Enabled)
            dlg.ChkDefaultExDir.Checked = True
            Assert.True(dlg.LinkBrowseDir.Enabled And dlg.LinkCurDir.Enabled)

            '既定のフォルダが空なら警告を出し、閉じない
            Assert.Equal(1, Answer(dlg, AddressOf dlg.BtnOk.PerformClick, Sub(msg) msg.Close()))
            Assert.Equal(DialogResult.None, dlg.DialogResult)
            Assert.False(dlg.m_bDefaultExDir)

            ClickLink(dlg.LinkCurDir)
            Assert.Equal("/shown", dlg.TextDefaultExDir.Text)

            '中止では何も変わらない
            dlg.ChkShowFolder.Checked = True
            dlg.BtnCancel.PerformClick()
            ' Cancel leaves the fields as SetData got them, even though the checkboxes were
            ' changed.
            Assert.False(dlg.m_bShowFolder Or dlg.m_bDefaultExDir)
            Assert.Equal("", dlg.m_strDefaultExDir)
        End Using
    End Sub

End Class
