''' <summary>
''' The image viewer: lists the images of a folder, shows the chosen one, opens it in frm_Editor
''' and shows its frm_Properties. It sets the shared state of ImageModule for them.
''' </summary>
Public Class frm_Main
    Private folder As String

    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        Dim dlg As New FolderBrowserDialog
        If dlg.ShowDialog = DialogResult.OK Then
            ListImages(dlg.SelectedPath)
        End If
    End Sub

    Public Sub ListImages(ByVal path As String)
        folder = path
        Me.Text = "Image Viewer - " & path
        picImg.Image = Nothing
        lvImgs.Items.Clear()
        For Each f As String In IO.Directory.GetFiles(path)
            Select Case IO.Path.GetExtension(f).ToLower
                Case ".jpg", ".jpeg", ".gif", ".bmp", ".png"
                    lvImgs.Items.Add(IO.Path.GetFileName(f)).Tag = f
            End Select
        Next
    End Sub

    Private Sub lvImgs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImgs.SelectedIndexChanged
        If lvImgs.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem = lvImgs.SelectedItems(0)
        StartTime = Now
        imgPath4mlvimgs = item.Tag
        imgName = item.Text
        imgsCurnCnt = (item.Index + 1) & " / " & lvImgs.Items.Count
        img = Image.FromFile(imgPath4mlvimgs)
        pimg = Image.FromFile(imgPath4mlvimgs)
        ' The viewer paints its own copy: the editor disposes pimg when it deletes the file.
        picImg.Image = New Bitmap(pimg)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, lvImgs.DoubleClick
        If lvImgs.SelectedItems.Count = 0 Then Exit Sub
        Dim ed As New frm_Editor
        ed.Dimg.Image = img
        AddHandler ed.FormClosed, AddressOf frm_Main_Activated
        ed.Show()
    End Sub

    Private Sub btnProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProperties.Click
        If lvImgs.SelectedItems.Count = 0 Then Exit Sub
        Dim fi As New IO.FileInfo(imgPath4mlvimgs)
        Dim frm As New frm_Properties
        frm.Text = "Properties for " & fi.Name
        frm.txtname.Text = fi.Name
        frm.imgPB.Image = pimg
        frm.lblLocation.Text = fi.DirectoryName
        frm.lblSize.Text = fi.Length & " bytes"
        frm.lblCreated.Text = fi.CreationTime.ToString
        frm.lblModified.Text = fi.LastWriteTime.ToString
        frm.lblAccessed.Text = fi.LastAccessTime.ToString
        frm.chkArchieve.Checked = (fi.Attributes And IO.FileAttributes.Archive) <> 0
        frm.chkReadOnly.Checked = (fi.Attributes And IO.FileAttributes.ReadOnly) <> 0
        frm.chkHidden.Checked = (fi.Attributes And IO.FileAttributes.Hidden) <> 0
        frm.chkCompressed.Checked = (fi.Attributes And IO.FileAttributes.Compressed) <> 0
        frm.lblformat.Text = IO.Path.GetExtension(fi.Name).TrimStart(".").ToUpper
        frm.lblfilesize.Text = CInt(fi.Length / 1024) & " KB"
        frm.lblwidth.Text = pimg.Width & " pixels"
        frm.lblheight.Text = pimg.Height & " pixels"
        frm.ShowDialog()
    End Sub

    ' An editor has closed and may have deleted the file: list the folder again (on the editor's
    ' FormClosed too, since a window closing need not activate this one).
    Private Sub frm_Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If ReceivedFocus4mEditor And folder <> "" Then
            ReceivedFocus4mEditor = False
            ListImages(folder)
        End If
    End Sub
End Class
