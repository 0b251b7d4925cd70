''' <summary>
''' Declares DiskSelectDlg with no members or behaviour of its own.
''' </summary>
Public Class DiskSelectDlg

End Class
