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
    Public imgRed, imgGreen, imgBlue, imgAlpha As Single
    ' Set when an editor closes, so the viewer reloads its list.
    Public ReceivedFocus4mEditor As Boolean
End Module
