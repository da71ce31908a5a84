Imports System.Drawing
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class ImageSizeEditor


#Region " Costruttore/inizializzazione "

    ''' <summary>
    ''' Nuova istanza della classe
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
        Catch ex As Exception
            ' Errors while building the controls are reported instead of stopping the caller.
            BugsController.ShowNotification(ex)
        End Try
  
    End Sub
#End Region

    Private _PrjManager As ImageProjectionManager

    Private _CreatedImgFileName As String

    ''' <summary>
    ''' Inizializza l'interfaccia per preparare una nuova immagine
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="fileName"></param>
    ''' <returns></returns>
    Public Function PreparaNuovaImmagine(ByRef sender As Form, fileName As String) As DialogResult
        Try
            ' The path must be stored before the dialog opens, because the OK handler saves to it.
            _CreatedImgFileName = fileName
            Return Me.ShowDialog(sender)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            ' A failure while showing the dialog is reported and returned as Abort, not thrown.
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function

#Region " Interfaccia utente "

    ''' <summary>
    ''' Richiede l'utente la scelta di un file immagine e ne crea una nuova versione ridimenzionata
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim ofdImageFile As New OpenFileDialog()
        ofdImageFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ofdImageFile.Filter = "Immagini JPG (*.jpg)|*.jpg|Tutti i file (*.*)|*.*"

        If ofdImageFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Original
            pbxOriginalImage.ImageLocation = ofdImageFile.FileName
            labOriginalImgFileName.Text = Path.GetFileName(pbxOriginalImage.ImageLocation)
            ' Loads the file twice, so the original and the preview are separate images, and a
            ' crop replaces only the preview.
            Dim OldImage As Image = pbxOriginalImage.Image
            Using LoadedImage As Image = Image.FromFile(pbxOriginalImage.ImageLocation)
                pbxOriginalImage.Image = New Bitmap(LoadedImage)
            End Using
            If OldImage IsNot Nothing Then OldImage.Dispose()

            ' Resized
            OldImage = pbxResizedImage.Image
            Using LoadedImage As Image = Image.FromFile(pbxOriginalImage.ImageLocation)
                pbxResizedImage.Image = New Bitmap(LoadedImage)
            End Using
            If OldImage IsNot Nothing Then OldImage.Dispose()

            ' Inizializzo gestore del frame
            _PrjManager = New ImageProjectionManager(pbxOriginalImage)
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Incolla una immagine dagli appunti
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        If My.Computer.Clipboard.ContainsImage = True Then
            ' Original
            pbxOriginalImage.ImageLocation = ""
            labOriginalImgFileName.Text = ""
            pbxOriginalImage.Image = My.Computer.Clipboard.GetImage

            ' Resized
            pbxResizedImage.Image = My.Computer.Clipboard.GetImage

            ' Inizializzo gestore del frame
            _PrjManager = New ImageProjectionManager(pbxOriginalImage)
            Refresh()
        End If

    End Sub


    Private SelectionBorder As Rectangle
    Private SelectionBegan As Boolean
    Private cropPen As Pen
    Private cropPenSize As Integer = 1
    Private cropDashStyle As DashStyle = DashStyle.Solid
    Private cropPenColor As Color = Color.Red

    ''' <summary>
    ''' Controlla che l'ubicazione corrente del mouse sia supportata
    ''' </summary>
    ''' <param name="x"></param>
    ''' <param name="y"></param>
    ''' <remarks></remarks>
    Private Sub SetSelectionLimits(ByVal x As Single, ByVal y As Single)
        ' Limits the right and bottom edges of the selection to the drawn image, so a drag past
        ' the frame stops at its border.
        If (x <= _PrjManager.PbxImageBorder.Width + _PrjManager.PbxImageBorder.X) Then
            SelectionBorder.Width = x - SelectionBorder.X
        Else
            SelectionBorder.Width = _PrjManager.PbxImageBorder.Width + _PrjManager.PbxImageBorder.X - SelectionBorder.X
        End If

        If (y <= _PrjManager.PbxImageBorder.Height + _PrjManager.PbxImageBorder.Y) Then
            SelectionBorder.Height = y - SelectionBorder.Y
        Else
            SelectionBorder.Height = _PrjManager.PbxImageBorder.Height + _PrjManager.PbxImageBorder.Y - SelectionBorder.Y
        End If

    End Sub

    ''' <summary>
    ''' Il mouse è stato premuto
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pbxOriginalImage_MouseDown(ByVal sender As System.Object,
                                           ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbxOriginalImage.MouseDown

        ' A selection starts only on a press inside the drawn image, not in the blank bands around
        ' it. Move and up events are ignored while SelectionBegan is False.
        If (_PrjManager Is Nothing OrElse
           _PrjManager.PbxImageBorder.Contains(e.X, e.Y) = False) Then
            SelectionBegan = False
            Exit Sub
        Else
            SelectionBegan = (e.Button = Windows.Forms.MouseButtons.Left)
        End If

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Impostazioni per graficare sull'immagine mentre si seleziona la zona da ritagliare.
                SelectionBorder.X = e.X
                SelectionBorder.Y = e.Y
                cropPen = New Pen(Me.cropPenColor, Me.cropPenSize) With {
                    .DashStyle = Drawing2D.DashStyle.DashDotDot
                }
                Me.Cursor = Cursors.Cross
            End If
            Me.pbxOriginalImage.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Il mouse è stato spostato
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pbxOriginalImage_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbxOriginalImage.MouseMove

        If SelectionBegan = False Then Exit Sub

        Try
            Call SetSelectionLimits(e.X, e.Y)
            If Me.pbxOriginalImage.Image Is Nothing Then Exit Sub

            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Disegno il rettangolo che verrà rimosso dall'immagine, con le impostazioni precedentemente settate nella procedura "PictureBox_MouseDown".
                pbxOriginalImage.Refresh()

                SelectionBorder.Width = Math.Min(e.X, _PrjManager.PbxImageBorder.Right) - SelectionBorder.X
                SelectionBorder.Height = Math.Min(e.Y, _PrjManager.PbxImageBorder.Bottom) - SelectionBorder.Y

                ' Draws straight on the control, not on the image, so the rectangle never reaches
                ' the saved picture.
                Using g As Graphics = pbxOriginalImage.CreateGraphics
                    g.DrawRectangle(cropPen, SelectionBorder)
                End Using

                SelectionSize.Text = _PrjManager.GetStatusBarString(SelectionBorder)

            Else
                SelectionSize.Text = String.Format("Posizione: {0};{1}", e.X, e.Y)
            End If

        Catch ex As Exception
            If (Err.Number = 5) Then
                Exit Sub
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Il mouse è stato sollevato
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pbxOriginalImage_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbxOriginalImage.MouseUp
        If SelectionBegan = False Then Exit Sub
        SelectionBegan = False

        Try
            Me.Cursor = Cursors.Default
            Call SetSelectionLimits(e.X, e.Y)
            Dim Rect As New Rectangle

            Rect = _PrjManager.GetRealRectangle(SelectionBorder)

            ' A zero-width or leftward drag produces no crop, and the previous preview stays.
            If Rect.Width < 1 Then Exit Sub

            ' Righe per ridimensionare l'immagine originale senza rovinarla
            ' Si crea una copia virtuale da modificare, in memoria, lasciando intatto l'originale
            Using TempImagine As New Bitmap(pbxOriginalImage.Image, pbxOriginalImage.Image.Width, pbxOriginalImage.Image.Height)
                Dim ImageCropped As New Bitmap(Rect.Width, Rect.Height)
                ' Copies the Rect area of the source into the new bitmap at its top-left corner.
                Using g As Graphics = Graphics.FromImage(ImageCropped)
                    g.DrawImage(TempImagine, 0, 0, Rect, GraphicsUnit.Pixel)
                End Using

                Dim OldPreview As Image = pbxResizedImage.Image
                pbxResizedImage.Image = ImageCropped
                If OldPreview IsNot Nothing Then OldPreview.Dispose()
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Classe per la gestione della proiezione dell'immagine all'interno del frame
    ''' </summary>
    ''' <remarks>Senza considerare lo zoom del cliente, si presume che lo scala vari resti inalterata
    ''' tra lo schermo dell'utente e il pixel effettivo dell'immagine</remarks>
    Private Class ImageProjectionManager
        Private OriginalDim As Size
        Private PbxImageFrame As Rectangle
        Private ScaleFactor As Double

        Public ReadOnly Property PbxImageBorder As Rectangle
            Get
                Return PbxImageFrame
            End Get
        End Property

        ''' <summary>
        ''' Maps the picture box onto the image as it is drawn fitted and centred. The image side
        ''' that limits the fit fills the box and the other side is centred. Example: box 400x300, image 800x400
        ''' gives ScaleFactor 0.5, frame 400x200 at Y = 50.
        ''' </summary>
        Public Sub New(ByVal pbxItem As PictureBox)
            ' Reads the image size once, so a new manager is built each time the image changes,
            ' after the image has been set.
            OriginalDim = pbxItem.Image.Size
            If pbxItem.Image.Width / pbxItem.Image.Height > pbxItem.Width / pbxItem.Height Then
                ScaleFactor = pbxItem.Width / pbxItem.Image.Width
                PbxImageFrame.X = 0
                PbxImageFrame.Width = pbxItem.Width
                PbxImageFrame.Height = CInt(pbxItem.Image.Height * ScaleFactor)
                PbxImageFrame.Y = CInt((pbxItem.Height - PbxImageFrame.Height) / 2)
            Else
                ScaleFactor = pbxItem.Height / pbxItem.Image.Height
                PbxImageFrame.Y = 0
                PbxImageFrame.Height = pbxItem.Height
                PbxImageFrame.Width = CInt(pbxItem.Image.Width * ScaleFactor)
                PbxImageFrame.X = CInt((pbxItem.Width - PbxImageFrame.Width) / 2)
            End If
        End Sub

        Private Function GetOriginalPoint(ByVal x As Integer, ByVal y As Integer) As Point
            Dim Result As New Point
            ' Removes the centring offset, then undoes the scale. Example: screen point (100, 150)
            ' with frame Y = 50 and scale 0.5 gives image point (200, 200).
            Result.X = CInt((CDbl(x) - CDbl(PbxImageFrame.X)) / ScaleFactor)
            Result.Y = CInt((CDbl(y) - CDbl(PbxImageFrame.Y)) / ScaleFactor)
            Return Result
        End Function

        Public Function GetRealRectangle(ByVal selection As Rectangle) As Rectangle
            Dim Result As New Rectangle
            Dim RealPoint As Point = GetOriginalPoint(selection.X, selection.Y)

            Result.X = RealPoint.X
            Result.Y = RealPoint.Y
            ' Sizes are only divided by the scale. A 60 pixel screen width at scale 0.5 becomes
            ' 120 image pixels.
            Result.Width = CInt(selection.Width / ScaleFactor)
            Result.Height = CInt(selection.Height / ScaleFactor)

            Return Result
        End Function

        Public Function GetStatusBarString(ByVal selection As Rectangle) As String
            Dim Tmp As Rectangle = GetRealRectangle(selection)
            Return String.Format("Selezione: {0};{1} -> {2};{3} ({4};{5})",
                                 Tmp.X, Tmp.Y, Tmp.X + Tmp.Width, Tmp.Y + Tmp.Height, Tmp.Width, Tmp.Height)
        End Function

    End Class


    ''' <summary>
    ''' Chiude il form salvando le modifiche
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If pbxResizedImage.Image Is Nothing Then Exit Sub
        ' Removes any file already at the target path before saving.
        If File.Exists(_CreatedImgFileName) Then
            File.Delete(_CreatedImgFileName)
        End If
        ' The preview, either the crop or the whole image, is what gets saved, shrunk to at most
        ' 226 pixels wide.
        Dim BildX = ImageResizeByMaxWidth(pbxResizedImage.Image, 226)
        ' Saved through a stream, as GDI+ alone does not map the document's "\" paths under Mono.
        Using fs As FileStream = File.Create(_CreatedImgFileName)
            BildX.Save(fs, ImageFormat.Jpeg)
        End Using
        BildX.Dispose()
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chiude il form annullando le operazioni in corso
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub



    ''' <summary>
    ''' Ridimensiona un'immagine mantenendo il rapporto proporzionale
    ''' </summary>
    ''' <param name="origImage"></param>
    ''' <param name="maxWidth"></param>
    ''' <returns></returns>
    Private Function ImageResizeByMaxWidth(ByRef origImage As Image, maxWidth As Integer) As Image
        ' Dichiarazione della variabile NewImage che conterrà
        ' le dimensioni corrette per la conversione
        Dim newImage As Image = Nothing

        ' Controlliamo se la larghezza è superiore
        ' al valore massimo indicato da maxWidth
        If origImage.Width <= maxWidth Then
            ' Clonazione dimensioni originali
            newImage = origImage.Clone
        Else
            ' Calcolo proporzionale altezza e larghezza
            Dim newHeight As Integer = origImage.Height * maxWidth / origImage.Width

            ' Bitmap per ridimensionare l'immagine
            Dim bmp As New Bitmap(maxWidth, newHeight)

            ' Ridimensionamento...
            Using g As Graphics = Graphics.FromImage(bmp)
                g.DrawImage(origImage, 0, 0,
                            maxWidth + 1, newHeight + 1)
            End Using
            newImage = bmp
        End If

        Return newImage
    End Function

#End Region

End Class
