''' <summary>
''' Checks that OK with a blank name, or one holding a slash or backslash, shows one message box,
''' keeps the dialog open and leaves m_Name unchanged, while a valid name is trimmed and accepted.
''' </summary>
Public Class InpNameDlgTests

    <Fact>
    Public Sub RefusesBlankNamesAndSlashesAndTrimsTheName()
        Using dlg As New InpNameDlg()
            dlg.m_Name = "old.txt"
            dlg.SetData()
            dlg.Show()
            For Each name As String In New String() {"  ", "a/b", "a\b"}
                dlg.TextName.Text = name
                Assert.Equal(1, Answer(dlg, AddressOf dlg.BtnOk.PerformClick, Sub(msg) msg.Close()))
                ' None means the OK click did not close the dialog.
                Assert.Equal(DialogResult.None, dlg.DialogResult)
                Assert.Equal("old.txt", dlg.m_Name)
            Next
            dlg.TextName.Text = " new.txt "
            Assert.Equal(0, Answer(dlg, AddressOf dlg.BtnOk.PerformClick, Sub(msg) msg.Close()))
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Assert.Equal("new.txt", dlg.m_Name)
        End Using
    End Sub

End Class
