' Shows facts about the handler's image in labels: name, extension, folder, pixel size, file size
' and creation date. Load reads them once, from a FileInfo on BitmapPath and from CurrentBitmap,
' so both must be set before the form is shown.
Imports System.IO
Public Class cfgImageInfo
    Private imageHandler As ImageHandler

    Public Sub New(imageHandler As ImageHandler)
        Me.imageHandler = imageHandler
        InitializeComponent()
    End Sub

    Private Sub cfgImageInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim imgFile As New FileInfo(imageHandler.BitmapPath)

        lblImageName.Text = Path.GetFileNameWithoutExtension(imgFile.Name)
        lblImageExtension.Text = imgFile.Extension

        Dim location As String = imgFile.DirectoryName
        ' Paths over 50 characters keep their first 15 characters, then "...", then the text from
        ' the last separator on, so only the innermost folder name stays whole.
        If location.Length > 50 Then location = location.Substring(0, 15) & "..." & location.Substring(location.LastIndexOf(IO.Path.DirectorySeparatorChar))
        lblImageLocation.Text = location

        ' Width and height come from the loaded bitmap, not from the file on disk.
        lblImageDimension.Text = imageHandler.CurrentBitmap.Width & " x " & imageHandler.CurrentBitmap.Height
        ' Bytes divided by 1024 with one decimal, so 153600 bytes shows "150.0 KB".
        lblImageSize.Text = (imgFile.Length / 1024.0R).ToString("0.0") & " KB"
        lblImageCreatedOn.Text = imgFile.CreationTime.ToString("dddd MMMM dd, yyyy")
    End Sub

    Private Sub cfgImageInfo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub btnOK_Click_1(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Closing goes through the empty FormClosing handler.
        Me.Close()
    End Sub
End Class
