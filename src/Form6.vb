Imports System.IO
Public Class Form6
    Public Sub SetPictureBoxFromResource( _
    ByVal picBox As PictureBox, ByVal bmpName As String)

        ' Retrieve the app's assembly.
        Dim assem As System.Reflection.Assembly = _
            Me.GetType.Assembly

        ' Open a stream on the embedded resource.
        Dim strm As Stream = assem.GetManifestResourceStream(bmpName)

        ' If the stream is not Nothing, load
        ' it into a Bitmap and display it.
        If strm IsNot Nothing Then
            ' The stream must stay open while the bitmap is shown. Invalid image data throws an
            ' error here.
            Dim bm As New Bitmap(strm)
            If bm IsNot Nothing Then _
                picBox.Image = bm
        End If
    End Sub
    Private Sub Form6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The name is case-sensitive. If it does not match, nothing is shown.
        SetPictureBoxFromResource(PictureBox1, "WindowsApplication1.icon5.png")
    End Sub
End Class
