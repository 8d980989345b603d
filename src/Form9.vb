' Loads a bitmap embedded in the assembly's manifest resources and shows it in a picture box when
' the form loads.
Imports System.IO
Imports System.Reflection

Public Class Form9

    Public Sub SetPictureBoxFromResource(ByVal picBox As PictureBox, _
                                         ByVal bmpName As String)

        ' Returns Nothing when no resource has exactly this name, and the picture box then keeps
        ' its current image.
        Dim st As Stream = Me.GetType().Assembly.GetManifestResourceStream(bmpName)
        If Not st Is Nothing Then
            Dim bitmap As New Bitmap(st)
            If Not bitmap Is Nothing Then
                picBox.Image = bitmap
            End If
        End If
    End Sub

    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetPictureBoxFromResource(Me.PictureBox1, "WindowsApplication1.rogericon.png")
    End Sub

End Class
