' Enables visual styles before any window exists, then runs frmMain's message loop until that form
' closes.
Option Strict Off
Option Explicit On 
Module FST5Mod

    ''' ******************************************************************
    '''   メイン プログラム
    ''' ******************************************************************
    Public Sub Main()
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub

End Module
