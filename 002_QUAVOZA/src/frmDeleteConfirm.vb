''' <summary>
''' Asks before a case is deleted. いいえ (also Enter and Esc) answers No and keeps the case; the
''' box has no close button, so はい is the only other answer.
''' </summary>
Public Class frmDeleteConfirm
End Class
