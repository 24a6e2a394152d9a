Public Class FrmMainTests

    '一時フォルダを作り、指定したファイルを置く
    Friend Shared Function MakeDir(ByVal ParamArray files() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        For Each f As String In files
            File.WriteAllText(Path.Combine(dir, f), f)
        Next
        Return dir
    End Function

    <Fact>
    Public Sub ListsTheFilesOfTheDisplayedFolder()
        Dim dir As String = MakeDir("a.txt", "b.txt")
        Using frm As New frmMain()
            frm.Show()
            frm.m_strExDir = dir
            frm.ShowFileList()
            Assert.Equal(New Object() {"a.txt", "b.txt"}, frm.ListFile.Items.Cast(Of Object)())
            Assert.Equal(dir, frm.Text)
        End Using
    End Sub

End Class
