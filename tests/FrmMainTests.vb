''' <summary>
''' Drives frmMain through its menus on temporary folders built by MakeDir, answering each dialog or
''' message box through Answer, and checks the list contents, their order and the window title. The
''' view-options test also opens a second frmMain to check that the saved settings choose its
''' startup folder.
''' </summary>
Public Class FrmMainTests

    <Fact>
    Public Sub ListsTheFilesOfTheDisplayedFolder()
        ' Each file holds its own name as text, so after a rename its content tells which file it
        ' was.
        Dim dir As String = MakeDir("a.txt", "b.txt")
        Using frm As frmMain = ShowMain(dir)
            Assert.Equal(New Object() {"a.txt", "b.txt"}, frm.ListFile.Items.Cast(Of Object)())
            Assert.Equal(dir, frm.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RenamesTheSelectedFile()
        Dim dir As String = MakeDir("a.txt", "b.txt")
        Using frm As frmMain = ShowMain(dir)
            'ダイアログには c.txt と答え、警告は閉じる
            Dim reply As Action(Of Form) = Sub(dlg)
                                               If TypeOf dlg Is InpNameDlg Then
                                                   CType(dlg, InpNameDlg).TextName.Text = "c.txt"
                                                   CType(dlg, InpNameDlg).BtnOk.PerformClick()
                                               Else
                                                   dlg.Close()
                                               End If
                                           End Sub
            frm.ListFile.SelectedItem = "a.txt"
            ' One window means only the name dialog appeared, with no warning.
            Assert.Equal(1, Answer(frm, AddressOf frm.MenuRename.PerformClick, reply))
            Assert.Equal("a.txt", File.ReadAllText(Path.Combine(dir, "c.txt")))
            Assert.Equal(New Object() {"b.txt", "c.txt"}, frm.ListFile.Items.Cast(Of Object)())

            'すでにある名前は拒否され、何も変わらない
            frm.ListFile.SelectedItem = "b.txt"
            ' Two windows: the name dialog and the warning, since c.txt already exists.
            Assert.Equal(2, Answer(frm, AddressOf frm.MenuRename.PerformClick, reply))
            Assert.Equal("b.txt", File.ReadAllText(Path.Combine(dir, "b.txt")))
            Assert.Equal("a.txt", File.ReadAllText(Path.Combine(dir, "c.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub ViewOptionsListSubfoldersAndSetTheStartupFolder()
        Dim dir As String = MakeDir("a.txt")
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        Using frm As frmMain = ShowMain(dir)
            Assert.Equal(New Object() {"a.txt"}, frm.ListFile.Items.Cast(Of Object)())
            Assert.Equal(1, Answer(frm, AddressOf frm.MenuViewOpt.PerformClick,
                                   Sub(dlg)
                                       Dim opt As ViewOptDlg = dlg
                                       opt.ChkShowFolder.Checked = True
                                       opt.ChkDefaultExDir.Checked = True
                                       ' Copies the shown folder into the default-folder field, so
                                       ' dir becomes the startup folder.
                                       ClickLink(opt.LinkCurDir)
                                       opt.BtnOk.PerformClick()
                                   End Sub))
            Assert.Equal(New Object() {"sub", "a.txt"}, frm.ListFile.Items.Cast(Of Object)())
        End Using
        '次の起動では既定のフォルダを表示する
        Using frm As New frmMain()
            frm.Show()
            Assert.Equal(dir, frm.Text)
            Assert.Equal(New Object() {"sub", "a.txt"}, frm.ListFile.Items.Cast(Of Object)())
        End Using
    End Sub

End Class
