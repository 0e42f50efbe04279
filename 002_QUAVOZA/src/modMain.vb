''' <summary>
''' The program's start: the registry login first, then the case list.
''' </summary>
Module modMain
    Public Sub Main()
        Application.EnableVisualStyles()
        Dim objLogin As New frmLogin
        objLogin.ShowDialog()
        If objLogin.EndFlg Then
            Exit Sub
        End If
        Application.Run(New frmTop)
    End Sub
End Module
