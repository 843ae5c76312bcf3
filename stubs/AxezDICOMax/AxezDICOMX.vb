' Stand-in for the ezDICOM ActiveX viewer control (AxezDICOMax.AxezDICOMX); System.Drawing images and text files only, DICOM is not decoded.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Linq

Namespace AxezDICOMax
    ''' <summary>
    ''' This stub inherits Control, unlike the wrapper generated for an ActiveX control, which
    ''' derives from AxHost. OcxState here is only an ordinary property that nothing in the stub
    ''' reads, and BeginInit and EndInit have empty bodies.
    ''' </summary>
    Public Class AxezDICOMX
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly slices As New List(Of Bitmap)
        Private header As String = ""
        Private fileName As String = ""
        Private slice As Integer = 1
        Private zoom As Integer = 100
        Private bestFit As Boolean
        Private showHeader As Boolean
        Private rows As Integer = 1
        Private cols As Integer = 1
        Private firstSlice As Integer = 1
        Private lastSlice As Integer = Integer.MaxValue

        Public Property OcxState As AxHost.State
        Public Property DCMcolorScheme As Integer
        Public Property DCMoverlayColor As Integer
        Public Property DCMoverlayOn As Boolean
        Public Property DCMtoolbar As Boolean
        Public Property DCMtool As Integer

        Public Sub New()
            BackColor = Color.Black
            ForeColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property DCMfilename As String
            Get
                Return fileName
            End Get
            Set(value As String)
                Dim img As Image = Nothing
                Dim text As String = ""
                Try
                    img = Image.FromFile(value)
                Catch ex As Exception When IO.File.Exists(value)
                    text = IO.File.ReadAllText(value)
                End Try
                For Each b In slices
                    b.Dispose()
                Next
                slices.Clear()
                fileName = value
                header = text
                If img Is Nothing Then
                    slices.Add(New Bitmap(Math.Max(ClientSize.Width, 1), Math.Max(ClientSize.Height, 1)))
                Else
                    Using img
                        Dim dimension As New FrameDimension(img.FrameDimensionsList(0))
                        For i = 0 To img.GetFrameCount(dimension) - 1
                            img.SelectActiveFrame(dimension, i)
                            slices.Add(New Bitmap(img))
                        Next
                    End Using
                End If
                slice = 1
                If bestFit Then DCMbestFitZoom = True
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property DCMimageSlices As Integer
            Get
                Return slices.Count
            End Get
        End Property

        Public Property DCMslice As Integer
            Get
                Return slice
            End Get
            Set(value As Integer)
                slice = Math.Max(1, Math.Min(value, slices.Count))
                Invalidate()
            End Set
        End Property

        Public Property DCMzoomPct As Integer
            Get
                Return zoom
            End Get
            Set(value As Integer)
                zoom = value
                bestFit = False
                Invalidate()
            End Set
        End Property

        Public Property DCMbestFitZoom As Boolean
            Get
                Return bestFit
            End Get
            Set(value As Boolean)
                bestFit = value
                If value AndAlso slices.Count > 0 Then
                    Dim s = Current().Size
                    zoom = Math.Max(1, CInt(Math.Floor(100 * Math.Min(ClientSize.Width / s.Width, ClientSize.Height / s.Height))))
                End If
                Invalidate()
            End Set
        End Property

        Public Property DCMshowHeader As Boolean
            Get
                Return showHeader
            End Get
            Set(value As Boolean)
                showHeader = value
                Invalidate()
            End Set
        End Property

        Public Property DCMmosaicRows As Integer
            Get
                Return rows
            End Get
            Set(value As Integer)
                rows = value
                Invalidate()
            End Set
        End Property

        Public Property DCMmosaicCols As Integer
            Get
                Return cols
            End Get
            Set(value As Integer)
                cols = value
                Invalidate()
            End Set
        End Property

        Public WriteOnly Property DCMmosaicFirstSlice As Integer
            Set(value As Integer)
                firstSlice = value
                Invalidate()
            End Set
        End Property

        Public WriteOnly Property DCMmosaicLastSlice As Integer
            Set(value As Integer)
                lastSlice = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property DCMcopyHeader2Clipboard As Boolean
            Get
                If header = "" Then Clipboard.Clear() Else Clipboard.SetText(header)
                Return True
            End Get
        End Property

        Public ReadOnly Property DCMcopyImage2Clipboard As Boolean
            Get
                Clipboard.SetImage(Current())
                Return True
            End Get
        End Property

        Public WriteOnly Property DCMsaveToFile As String
            Set(value As String)
                Dim ext = "*" & Path.GetExtension(value).ToUpperInvariant()
                If ext = "*.ICO" Then
                    Using fs = IO.File.Create(value)
                        Icon.FromHandle(Current().GetHicon()).Save(fs)
                    End Using
                    Return
                End If
                Dim codec = ImageCodecInfo.GetImageEncoders().FirstOrDefault(Function(c) c.FilenameExtension.Split(";"c).Contains(ext))
                ' As System.Drawing does on Windows, an image format with no encoder (emf, wmf, exif) is
                ' written with the PNG encoder.
                If codec Is Nothing AndAlso GetType(ImageFormat).GetProperty(Path.GetExtension(value).TrimStart("."c), Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static) IsNot Nothing Then
                    codec = ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = ImageFormat.Png.Guid)
                End If
                If codec Is Nothing Then Throw New NotSupportedException("No image encoder writes " & Path.GetExtension(value) & " files")
                Current().Save(value, codec, Nothing)
            End Set
        End Property

        Public ReadOnly Property DCMwinWidth As Integer
            Get
                Dim g = GrayRange()
                Return g(1) - g(0)
            End Get
        End Property

        Public ReadOnly Property DCMwinCenter As Integer
            Get
                Dim g = GrayRange()
                Return (g(1) + g(0)) \ 2
            End Get
        End Property

        Private Function Current() As Bitmap
            If slices.Count = 0 Then Throw New InvalidOperationException("No file loaded")
            Return slices(slice - 1)
        End Function

        Private Function GrayRange() As Integer()
            If slices.Count = 0 Then Return {0, 0}
            Dim bmp = Current()
            Dim data = bmp.LockBits(New Rectangle(Point.Empty, bmp.Size), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim px(bmp.Width * bmp.Height - 1) As Integer
            Runtime.InteropServices.Marshal.Copy(data.Scan0, px, 0, px.Length)
            bmp.UnlockBits(data)
            Dim lum = px.Select(Function(p) CInt(((p >> 16) And 255) * 0.299 + ((p >> 8) And 255) * 0.587 + (p And 255) * 0.114)).ToArray()
            Return {lum.Min(), lum.Max()}
        End Function

        Private Shared Function Fit(s As Size, cell As Rectangle) As Rectangle
            Dim f = Math.Min(cell.Width / s.Width, cell.Height / s.Height)
            Dim w = CInt(s.Width * f), h = CInt(s.Height * f)
            Return New Rectangle(cell.X + (cell.Width - w) \ 2, cell.Y + (cell.Height - h) \ 2, w, h)
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If bestFit Then DCMbestFitZoom = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If showHeader Then
                Using b As New SolidBrush(ForeColor)
                    e.Graphics.DrawString(header, Font, b, ClientRectangle)
                End Using
            ElseIf slices.Count = 0 Then
                Return
            ElseIf rows > 1 OrElse cols > 1 Then
                Dim cw = ClientSize.Width \ Math.Max(cols, 1), ch = ClientSize.Height \ Math.Max(rows, 1)
                Dim n = Math.Min(lastSlice, slices.Count) - Math.Max(firstSlice, 1) + 1
                For i = 0 To Math.Min(n, Math.Max(rows, 1) * Math.Max(cols, 1)) - 1
                    Dim bmp = slices(Math.Max(firstSlice, 1) - 1 + i)
                    e.Graphics.DrawImage(bmp, Fit(bmp.Size, New Rectangle((i Mod Math.Max(cols, 1)) * cw, (i \ Math.Max(cols, 1)) * ch, cw, ch)))
                Next
            Else
                Dim bmp = Current()
                Dim w = bmp.Width * zoom \ 100, h = bmp.Height * zoom \ 100
                e.Graphics.DrawImage(bmp, (ClientSize.Width - w) \ 2, (ClientSize.Height - h) \ 2, w, h)
            End If
        End Sub
    End Class
End Namespace
