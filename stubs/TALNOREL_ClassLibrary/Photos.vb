' Stand-in for the maker's shared class library TALNOREL_ClassLibrary: fitting and turning photos.
Namespace TALNOREL_ClassLibrary

    Public Class PhotoSizeFit
        ''' <summary>
        ''' Sizes the picture box to the image fitted inside maxWidth x maxHeight with its aspect
        ''' kept. A missing image leaves the box empty.
        ''' </summary>
        Public Sub PhotoSizeFit(img As Image, box As PictureBox, maxWidth As Integer, maxHeight As Integer)
            If img Is Nothing Then
                box.Image = Nothing
                Exit Sub
            End If
            Dim rate As Double = Math.Min(1.0, Math.Min(maxWidth / img.Width, maxHeight / img.Height))
            box.SizeMode = PictureBoxSizeMode.StretchImage
            box.Size = New Size(Math.Max(1, CInt(img.Width * rate)), Math.Max(1, CInt(img.Height * rate)))
        End Sub
    End Class

    Public Class PhotoRotate
        Private Const OrientationTag As Integer = &H112

        ''' <summary>
        ''' Turns the photo upright from its EXIF orientation tag, in place. A photo without the
        ''' tag stays as it is.
        ''' </summary>
        Public Sub PhotoRotate(img As Image)
            If Array.IndexOf(img.PropertyIdList, OrientationTag) < 0 Then Exit Sub
            Dim item As Imaging.PropertyItem = img.GetPropertyItem(OrientationTag)
            Dim flip As RotateFlipType
            Select Case item.Value(0)
                Case 2 : flip = RotateFlipType.RotateNoneFlipX
                Case 3 : flip = RotateFlipType.Rotate180FlipNone
                Case 4 : flip = RotateFlipType.RotateNoneFlipY
                Case 5 : flip = RotateFlipType.Rotate90FlipX
                Case 6 : flip = RotateFlipType.Rotate90FlipNone
                Case 7 : flip = RotateFlipType.Rotate270FlipX
                Case 8 : flip = RotateFlipType.Rotate270FlipNone
                Case Else : Exit Sub
            End Select
            img.RotateFlip(flip)
            ' The tag now says upright, so turning the same image again changes nothing.
            item.Value(0) = 1
            img.SetPropertyItem(item)
        End Sub
    End Class

End Namespace
