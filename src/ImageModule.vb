''' <summary>
''' State shared by the image viewer (frm_Main), the editor (frm_Editor) and its dialogs.
''' </summary>
Module ImageModule
    ' The current image file, as chosen in the viewer's list or the editor's Open.
    Public imgPath4mlvimgs As String
    Public imgName As String
    ' Position of the current image in the viewer's list, e.g. "2 / 5".
    Public imgsCurnCnt As String
    ' When the viewer started loading the current image.
    Public StartTime As Date
    ' img is the image handed to the editor, pimg the viewer's preview; both keep the file open.
    Public img As Image
    Public pimg As Image
    ' Top-left of the image on the printed page.
    Public imgX, imgY As Integer
    ' Levels chosen in frm_Levels; 0 means none applied yet.
    Public imgRed, imgGreen, imgBlue, imgAlpha, imgGamma As Single
    ' Set when an editor closes, so the viewer reloads its list.
    Public ReceivedFocus4mEditor As Boolean

    ' For frm_Rotate and frm_Flip. Mono's libgdiplus gets Image.RotateFlip wrong (it crashes
    ' rotating a 24-bit image and leaves a 32-bit one unflipped), so the box's image is drawn
    ' turned onto a new bitmap of the given size: corners are where its upper-left, upper-right
    ' and lower-left corners go. The new image takes its place in the box and in the editor.
    Public Sub ShowTurned(ByVal box As PictureBox, ByVal size As Size, ByVal ParamArray corners() As Point)
        Dim turned As New Bitmap(size.Width, size.Height)
        Using g As Graphics = Graphics.FromImage(turned)
            g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
            g.DrawImage(box.Image, corners)
        End Using
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frm_Editor AndAlso CType(f, frm_Editor).Dimg.Image Is box.Image Then
                CType(f, frm_Editor).Dimg.Image = turned
                CType(f, frm_Editor).FullImage()
            End If
        Next
        box.Image = turned
    End Sub
End Module
