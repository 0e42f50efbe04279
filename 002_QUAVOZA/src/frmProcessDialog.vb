''' <summary>
''' A modeless "please wait" box. Callers Show it, let it paint with one DoEvents, and may Close
''' it more than once.
''' </summary>
Public Class frmProcessDialog

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub

    Public Sub New(ByVal strTitle As String, ByVal strMessage As String)
        Me.New()
        Me.Text = strTitle
        lblMessage.Text = strMessage
    End Sub

    Private Sub frmProcessDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The caller blocks right after one DoEvents, so the box paints itself now.
        Me.Refresh()
    End Sub
End Class
