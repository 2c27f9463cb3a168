Imports ZXing

''' <summary>
''' Preview of a QR code or a barcode, drawn with ZXing.Net.
''' </summary>
Public Class QRPrev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AutoSize makes the box take the size of the bitmap it is given, and Show sizes the window
    ''' from that with a 10-pixel border on each side.
    ''' </summary>
    Private picture As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(10, 10)}

    ''' <summary>QR code of the text: scale is pixels per module, version the QR version (1-40), ecLevel L, M, Q or H.</summary>
    Public Sub New(ByVal text As String, ByVal scale As Integer, ByVal version As Integer, ByVal ecLevel As String)
        Me.New()
        Dim writer As New BarcodeWriter With {.Format = BarcodeFormat.QR_CODE}
        writer.Options.Margin = 4
        ' Array.IndexOf maps M, L, H and Q to 0, 1, 2 and 3, which are the two-bit values the QR
        ' standard gives those levels. Any other letter gives -1.
        writer.Options.Hints(EncodeHintType.ERROR_CORRECTION) = QrCode.Internal.ErrorCorrectionLevel.ForBits(Array.IndexOf(New String() {"M", "L", "H", "Q"}, ecLevel))
        writer.Options.Hints(EncodeHintType.QR_VERSION) = version
        ' This first encode sets no size, so the matrix comes out at its natural size, one pixel
        ' per module including the margin. For example, version 1 is 21 modules plus 4 on each
        ' side, which gives 29, and scale 5 then gives 145 pixels.
        Dim matrix = writer.Encode(text)
        writer.Options.Width = matrix.Width * scale
        writer.Options.Height = matrix.Height * scale
        Show(writer, text)
    End Sub

    ''' <summary>Barcode of the text, its type named as in cenikadd's list.</summary>
    Public Sub New(ByVal text As String, ByVal barcodeType As String)
        Me.New()
        Dim formats As New Dictionary(Of String, BarcodeFormat) From {
            {"UPC-A", BarcodeFormat.UPC_A}, {"UPC-E", BarcodeFormat.UPC_E}, {"EAN-13", BarcodeFormat.EAN_13},
            {"JAN-13", BarcodeFormat.EAN_13}, {"Bookland/ISBN", BarcodeFormat.EAN_13}, {"EAN-8", BarcodeFormat.EAN_8},
            {"ITF-14", BarcodeFormat.ITF}, {"Interleaved 2 of 5", BarcodeFormat.ITF}, {"Codabar", BarcodeFormat.CODABAR},
            {"Code 39", BarcodeFormat.CODE_39}, {"Code 39 Extended", BarcodeFormat.CODE_39}, {"LOGMARS", BarcodeFormat.CODE_39},
            {"Code 93", BarcodeFormat.CODE_93}, {"Code 128", BarcodeFormat.CODE_128}, {"Code 128-A", BarcodeFormat.CODE_128},
            {"Code 128-B", BarcodeFormat.CODE_128}, {"Code 128-C", BarcodeFormat.CODE_128}, {"MSI", BarcodeFormat.MSI}}
        ' An unlisted type name throws here instead of falling back to a default format.
        If Not formats.ContainsKey(barcodeType) Then Throw New NotSupportedException("Typ čárového kódu " & barcodeType & " nelze zobrazit.")
        Dim writer As New BarcodeWriter With {.Format = formats(barcodeType)}
        writer.Options.Width = 300
        writer.Options.Height = 120
        Show(writer, text)
    End Sub

    ''' <summary>
    ''' Both public constructors call this first, so the picture box is on the form before Show
    ''' fills it.
    ''' </summary>
    Private Sub New()
        Me.Text = "Náhled"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterParent
        Me.BackColor = Color.White
        Me.Controls.Add(picture)
    End Sub

    ''' <summary>
    ''' The image is set before the window is resized, so the AutoSize box already has the bitmap's
    ''' dimensions.
    ''' </summary>
    Private Overloads Sub Show(ByVal writer As BarcodeWriter, ByVal text As String)
        picture.Image = writer.Write(text)
        Me.ClientSize = New Size(picture.Width + 20, picture.Height + 20)
    End Sub
End Class
