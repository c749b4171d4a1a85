''' <summary>
''' A button-like control drawn entirely by its own code. On each paint it clears an offscreen
''' bitmap, fills it with the parent's colour, draws the enabled or disabled image scaled by zoom,
''' then the caption and a frame, and copies the bitmap to the screen. The image's top-left pixel
''' colour is drawn as transparent. Mouse-down and the Enter key set a pressed flag that shifts the
''' image and text one pixel and gives the control focus. The constructors that take images lower
''' zoom in steps until the scaled image fits the control.
''' </summary>
Public Class ImageButton
    Inherits System.Windows.Forms.Control

#Region "Declarations Globals"

    Private _ImageEnable As Image
    Private _ImageDisable As Image
    ''' <summary>
    ''' Set by mouse-down and by the Enter key. Cleared by mouse-up and by Enter key-up while
    ''' focused. While set, OnPaint offsets the fill, image and text by one pixel and calls Focus.
    ''' </summary>
    Private _BPushed As Boolean = False
    ''' <summary>
    ''' Sized from ClientSize on the first paint and recreated whenever ClientSize changes.
    ''' </summary>
    Private _M_bmpOffscreen As Bitmap  '// this bitmap is what we draw to
    Private _Caption As String
    ''' <summary>
    ''' Holds an Align value from 0 to 8. Any other value matches no Case, so the image is drawn at
    ''' 0,0.
    ''' </summary>
    Private _ImageAlign As Short
    ''' <summary>
    ''' Only the constructors assign this field, always to BottomCenter.
    ''' </summary>
    Private _TextAlign As Short
    ''' <summary>
    ''' When True and the control has focus, OnPaint draws a black frame. Otherwise the frame is
    ''' white, including when Border is False.
    ''' </summary>
    Private _Border As Boolean

    ''' <summary>
    ''' Scale applied to the image's width and height when drawing. The image constructors only ever
    ''' lower it from 0.5, so an image is never drawn larger than half its pixel size.
    ''' </summary>
    Public zoom As Double = 0.5
    ''' <summary>
    ''' The caption font. Its Size also takes part in the fitting loop that sets zoom.
    ''' </summary>
    Public f As Font

#End Region

#Region "Constructor"

    'Cosntructor by default
    Sub New()
        ' No images are loaded, so zoom stays 0.5 and OnPaint skips the image step.
        Size = New Size(24, 24)
        _ImageAlign = Align.TopCenter
        _TextAlign = Align.BottomCenter
        f = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
        _Border = False
    End Sub

    ''' <summary>
    ''' The two strings are manifest resource names in the executing assembly. Each resource is read
    ''' into a new Bitmap.
    ''' </summary>
    Sub New(ByVal _size As Size, ByVal _location As Point, ByVal _text As String, ByVal _border As Boolean, ByVal _font As Font, ByVal _imgEnabled As String, ByVal _imgDisabled As String)
        Size = _size
        Location = _location
        Caption = _text
        ' Visual Basic names are not case-sensitive, so Me._border refers to the field _Border.
        ' The Me qualifier is needed because the parameter hides the field.
        Me._border = _border

        f = _font

        'El color de la imagen con el color de relleno debe de ser igual    
        ImageEnable() = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(_imgEnabled))
        imageDisable() = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(_imgDisabled))

        ' Lowers zoom by 1/16 until 10% of the height, plus the font size, plus the scaled image
        ' height fits in Height, and the scaled image height is no more than Width. For example,
        ' with Height 40, font size 8 and a 64-pixel image: 4+8+32=44 is over 40, so zoom becomes
        ' 0.4375, and 4+8+28=40 stops the loop.
        While (Me.Height * 0.1) + f.Size + (ImageEnable.Height * zoom) > Me.Height Or ImageEnable.Height * zoom > Me.Width
            zoom -= 0.0625
        End While

        _ImageAlign = Align.TopCenter
        _TextAlign = Align.BottomCenter

    End Sub

    ''' <summary>
    ''' Same as the resource-name constructor, but it stores the caller's bitmaps directly.
    ''' </summary>
    Sub New(ByVal _size As Size, ByVal _location As Point, ByVal _text As String, ByVal _border As Boolean, ByVal _font As Font, ByVal _imgEnabled As Bitmap, ByVal _imgDisabled As Bitmap)
        Size = _size
        Location = _location
        Caption = _text
        Me._border = _border

        f = _font

        'El color de la imagen con el color de relleno debe de ser igual    
        ImageEnable() = _imgEnabled
        imageDisable() = _imgDisabled

        While (Me.Height * 0.1) + f.Size + (ImageEnable.Height * zoom) > Me.Height Or ImageEnable.Height * zoom > Me.Width
            zoom -= 0.0625
        End While

        _ImageAlign = Align.TopCenter
        _TextAlign = Align.BottomCenter

    End Sub

#End Region

#Region "OnPaint"

    ''' <summary>
    ''' Draws everything into _M_bmpOffscreen first and then copies it to the screen in one call,
    ''' which avoids visible partial drawing.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Try

            '// create our offscreen bitmap when missing or when the size has changed
            If _M_bmpOffscreen Is Nothing OrElse _M_bmpOffscreen.Size <> Me.ClientSize Then
                ' The old bitmap is disposed before it is replaced, so resizing the control does
                ' not leave one bitmap per size behind.
                If Not _M_bmpOffscreen Is Nothing Then
                    _M_bmpOffscreen.Dispose()
                End If
                _M_bmpOffscreen = New Bitmap(Me.ClientSize.Width, Me.ClientSize.Height)
            End If

            Dim g As Graphics = Graphics.FromImage(_M_bmpOffscreen)

            Try
                g.Clear(Me.BackColor)

                '// draw the main background
                Dim btnClientRect As Rectangle = ClientRectangle

                '// Caption Location
                btnClientRect.Width -= 2
                ' The frame rectangle is two pixels smaller than the client area. With the
                ' one-pixel pressed shift, the frame's right and bottom edges land at Width-1 and
                ' Height-1, inside the bitmap.
                btnClientRect.Height -= 2

                ' Uses Parent.BackColor, so the control must have a parent. Without one, this line
                ' throws, the outer Catch logs the error and nothing is drawn.
                Dim brush As SolidBrush = New SolidBrush(Me.Parent.BackColor)
                If _BPushed Then
                    btnClientRect.Location = New Point(btnClientRect.Location.X + 1, btnClientRect.Location.Y + 1)
                End If
                g.FillRectangle(brush, btnClientRect)
                brush.Dispose()

                Dim imgButton As Image

                If Me.Enabled Then
                    imgButton = _ImageEnable
                Else
                    imgButton = _ImageDisable
                End If

                If Not imgButton Is Nothing Then 'No dibujar imagen si esta NULL, como el caso de NO cargar imagen DISABLED

                    Dim imageLocation As Rectangle

                    Dim ImageLocationX As Integer
                    Dim ImageLocationY As Integer
                    ' The margins come from the unscaled image size. For example, a 64-pixel image
                    ' gives 64*0.05=3.2, which converts to 3.
                    Dim wImageMargin As Integer = imgButton.Width * 0.05
                    Dim hImageMargin As Integer = imgButton.Height * 0.05

                    ' The Case numbers follow the order of the Align enum, from TopLeft (0) to
                    ' BottomRight (8).
                    Select Case _ImageAlign
                        Case 0  '/// Left : Superior
                            ImageLocationX = 0 + wImageMargin
                            ImageLocationY = 0 + hImageMargin

                        Case 1  '/// Center : Superior '/// OK

                            ' For example, Width 48 with a 64-pixel image at zoom 0.5 gives
                            ' (48-32)/2 = 8.
                            ImageLocationX = (Me.Width - (imgButton.Width * zoom)) / 2
                            ImageLocationY = 0 + hImageMargin

                        Case 2  '/// Right : Superior
                            ImageLocationX = Me.Width - (imgButton.Width * zoom) - wImageMargin
                            ImageLocationY = 0 + hImageMargin

                        Case 3  '/// Left : Center
                            ImageLocationX = 0 + wImageMargin
                            ImageLocationY = (Me.Height - (imgButton.Height * zoom)) / 2

                        Case 4  '/// Center : Center
                            ImageLocationX = (Me.Width - (imgButton.Width * zoom)) / 2
                            ImageLocationY = (Me.Height - (imgButton.Height * zoom)) / 2

                        Case 5  '/// Right : Center
                            ImageLocationX = Me.Width - (imgButton.Width * zoom) - wImageMargin
                            ImageLocationY = (Me.Height - (imgButton.Height * zoom)) / 2

                        Case 6  '/// Left : Bottom
                            ImageLocationX = 0 + wImageMargin
                            ImageLocationY = Me.Height - (imgButton.Height * zoom) - hImageMargin

                        Case 7  '/// Center : Bottom
                            ImageLocationX = (Me.Width - (imgButton.Width * zoom)) / 2
                            ImageLocationY = Me.Height - (imgButton.Height * zoom) - hImageMargin

                        Case 8  '/// Right : Bottom
                            ImageLocationX = Me.Width - (imgButton.Width * zoom) - wImageMargin
                            ImageLocationY = Me.Height - (imgButton.Height * zoom) - hImageMargin

                    End Select

                    If Not _BPushed Then
                        ' The destination size is the source size times zoom, converted to
                        ' Integer. A pressed button moves the same rectangle one pixel right and
                        ' down.
                        imageLocation = New Rectangle(ImageLocationX, ImageLocationY, imgButton.Width * zoom, imgButton.Height * zoom)
                    Else
                        imageLocation = New Rectangle(ImageLocationX + 1, ImageLocationY + 1, imgButton.Width * zoom, imgButton.Height * zoom)
                    End If

                    '/// COLORS
                    Dim ia As System.Drawing.Imaging.ImageAttributes = New System.Drawing.Imaging.ImageAttributes

                    Try
                        ' The colour of the top-left pixel is used as both ends of the colour key,
                        ' so every pixel of that exact colour is drawn transparent.
                        ia.SetColorKey(BackgroundImageColor(imgButton), BackgroundImageColor(imgButton))
                        g.DrawImage(imgButton, imageLocation, 0, 0, imgButton.Width, imgButton.Height, GraphicsUnit.Pixel, ia)
                    Finally
                        If Not ia Is Nothing Then
                            ia.Dispose()
                        End If
                    End Try

                End If

                '*******************************************************************
                '*** DRAW TEXT OF BUTTON
                '*******************************************************************

                If Not _Caption = String.Empty Then

                    Dim wText As Integer = g.MeasureString(Me.Caption, f).Width
                    Dim hText As Integer = g.MeasureString(Me.Caption, f).Height

                    Dim XStringLocation As Integer
                    Dim YStringLocation As Integer
                    ' Unlike the image margins, the text margins come from the control's own size.
                    Dim wTextMargin As Integer = Me.Width * 0.05
                    Dim hTextMargin As Integer = Me.Height * 0.05

                    Select Case _TextAlign '/// OK
                        Case 0  '/// Left : Superior
                            XStringLocation = 0 + wTextMargin
                            YStringLocation = 0 + hTextMargin

                        Case 1  '/// Center : Superior
                            XStringLocation = (Me.Width - wText) / 2
                            YStringLocation = 0 + hTextMargin

                        Case 2  '/// Right : Superior
                            XStringLocation = Me.Width - wText - wTextMargin
                            YStringLocation = 0 + hTextMargin

                        Case 3  '/// Left : Center
                            XStringLocation = 0 + wTextMargin
                            YStringLocation = (Me.Height - hText) / 2

                        Case 4  '/// Center : Center
                            XStringLocation = (Me.Width - wText) / 2
                            YStringLocation = (Me.Height - hText) / 2

                        Case 5  '/// Right : Center
                            XStringLocation = Me.Width - wText - wTextMargin
                            YStringLocation = (Me.Height - hText) / 2

                        Case 6  '/// Left : Bottom
                            XStringLocation = 0 + wTextMargin
                            YStringLocation = Me.Height - hText - hTextMargin

                        Case 7  '/// Center : Bottom
                            XStringLocation = (Me.Width - wText) / 2
                            YStringLocation = Me.Height - hText - hTextMargin

                        Case 8  '/// Right : Bottom
                            XStringLocation = Me.Width - wText - wTextMargin
                            YStringLocation = Me.Height - hText - hTextMargin

                    End Select

                    Dim ns As SolidBrush

                    ' Enabled captions are drawn in black, disabled ones in gray. The colour does
                    ' not depend on the ForeColor property.
                    If Me.Enabled Then
                        ns = New SolidBrush(Color.Black)
                    Else
                        ns = New SolidBrush(Color.Gray)
                    End If

                    If Not _BPushed Then
                        g.DrawString(_Caption, f, ns, XStringLocation, YStringLocation)
                    Else
                        g.DrawString(_Caption, f, ns, XStringLocation + 1, YStringLocation + 1)
                    End If
                    ns.Dispose()

                End If

                ' Taking focus while pressed means a bordered button shows the black frame in this
                ' same paint.
                If _BPushed Then
                    Focus()
                End If

                If Me.Border And Me.Focused Then
                    Using p As New Pen(Color.Black)
                        g.DrawRectangle(p, btnClientRect)
                    End Using
                Else
                    Using p As New Pen(Color.White)
                        g.DrawRectangle(p, btnClientRect)
                    End Using
                End If

                '// Blt the buffer

                e.Graphics.DrawImage(_M_bmpOffscreen, 0, 0)

                ' Paint handlers run after the buffer has been copied, so anything they draw
                ' appears on top of the button.
                MyBase.OnPaint(e)
            Finally
                If Not g Is Nothing Then
                    g.Dispose()
                End If
            End Try
        Catch ex As Exception
            ' Any drawing error is only logged, and that paint is skipped.
            System.Diagnostics.Debug.WriteLine("Error OnPaint(): " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Left empty so the background is not erased before OnPaint covers the whole client area with
    ''' the bitmap. Erasing first would cause flicker.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)

    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        _BPushed = True
        ' Forces a repaint so the pressed offset and focus take effect.
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The flag is cleared and the control repainted to show the raised look. MouseUp
        ' subscribers are not raised.
        _BPushed = False
        Invalidate()
    End Sub

    Public Sub Me_OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Key ENTER
        If e.KeyCode = Keys.Enter Then
            ' No Invalidate here, so the pressed look appears only at the next repaint.
            _BPushed = True
        End If
    End Sub

    Public Sub Me_OnKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        'Key ENTER
        If (e.KeyCode = Keys.Enter And Me.Focused) Then
            ' Only clears the flag while the control has focus. Key-up without focus leaves the
            ' button pressed.
            _BPushed = False
        End If
    End Sub

#End Region

#Region "Property"

    ''' <summary>
    ''' Shadows hides the base property only for references typed as ImageButton. Setting Enabled
    ''' through a Control reference skips this Invalidate.
    ''' </summary>
    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Copies the image into a temporary Bitmap to read pixel 0,0. OnPaint calls this twice for
    ''' each image it draws.
    ''' </summary>
    Private Function BackgroundImageColor(ByVal _image As Image) As Color

        Using oBit As Bitmap = New Bitmap(_image)
            Return oBit.GetPixel(0, 0)
        End Using
    End Function

    ''' <summary>
    ''' Setting the image neither recomputes zoom nor invalidates the control, so a new image
    ''' appears at the old scale on the next repaint.
    ''' </summary>
    Public Property ImageEnable() As Image
        Get
            Return _ImageEnable
        End Get
        Set(ByVal Value As Image)
            _ImageEnable = Value
        End Set
    End Property

    Public Property imageDisable() As Image
        Get
            Return _ImageDisable
        End Get
        Set(ByVal Value As Image)
            _ImageDisable = Value
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(ByVal Value As String)
            _Caption = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Changing the alignment does not invalidate the control. Values outside 0 to 8 place the
    ''' image at 0,0.
    ''' </summary>
    Public Property ImageAlign() As Short
        Get
            Return _ImageAlign
        End Get
        Set(ByVal Value As Short)
            _ImageAlign = Value
        End Set
    End Property

    Public Property Border() As Boolean
        Get
            Return _Border
        End Get
        Set(ByVal Value As Boolean)
            _Border = Value
        End Set
    End Property

#End Region

#Region "Enum"

    ''' <summary>
    ''' The underlying values 0 to 8 are the numbers that OnPaint's Select Case blocks test for both
    ''' image and text.
    ''' </summary>
    Enum Align
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

#End Region

End Class
