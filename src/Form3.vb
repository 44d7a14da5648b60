''' <summary>
''' Shows a picture whose file path is the first line of KY_MAKE2.DAT, loading it when the form
''' opens and sizing the picture box to the form on each resize.
''' </summary>
Public Class Form3
    Dim A01 As String
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err1
        ' File number 2 must be free here; the relative name resolves against the current working
        ' directory.
        FileOpen(2, "KY_MAKE2.DAT", OpenMode.Input)
        A01 = LineInput(2)
        FileClose(2)
        PictureBox1.Image = Image.FromFile(A01)
' Any error in the steps above jumps here, so a missing data file or an unreadable image leaves
' the picture box empty instead of failing the load.
Err1:
        Err.Clear()
        ' Closes the data file when an error jumped past the FileClose above.
        FileClose(2)
    End Sub

    Private Sub Form3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        PictureBox1.Height = Me.Height - 1
        PictureBox1.Width = Me.Width - 1
        PictureBox1.Refresh()
    End Sub

End Class
