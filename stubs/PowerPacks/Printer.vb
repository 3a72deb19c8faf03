' Stand-in for the Visual Basic Power Packs' VB6 Printer, which can't be had here. A printer is a
' device: this one prints on an 80 mm receipt roll drawn at 203 dpi, and EndDoc writes each page
' as a PNG file into the spool folder beside the program (spool\). Units are twips, as in VB6.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer
        Private Const Dpi As Single = 203
        Private Const TwipsPerInch As Single = 1440
        Private ReadOnly page As New List(Of Action(Of Graphics))
        Private ReadOnly pages As New List(Of Bitmap)
        Private pageHeight As Single

        Public Property Font As Font = New Font(FontFamily.GenericMonospace, 9)
        Public Property PrintAction As PrintAction
        Public Property CurrentX As Single
        Public Property CurrentY As Single

        ''' <summary>80 mm, in twips.</summary>
        Public ReadOnly Property Width As Integer
            Get
                Return CInt(80 / 25.4 * TwipsPerInch)
            End Get
        End Property

        Public Function TextWidth(text As String) As Single
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                Return g.MeasureString(text, Font, PointF.Empty, StringFormat.GenericTypographic).Width / Dpi * TwipsPerInch
            End Using
        End Function

        ''' <summary>Draws the text at CurrentX and CurrentY, then moves to the start of the next line.</summary>
        Public Sub Print(ParamArray args As Object())
            Dim text As String = String.Join(" ", args)
            Dim textFont As Font = CType(Font.Clone(), Font)
            Dim x As Single = Px(CurrentX), y As Single = Px(CurrentY)
            page.Add(Sub(g) g.DrawString(text, textFont, Brushes.Black, x, y, StringFormat.GenericTypographic))
            CurrentX = 0
            CurrentY += textFont.GetHeight(Dpi) / Dpi * TwipsPerInch
            pageHeight = Math.Max(pageHeight, CurrentY)
        End Sub

        Public Sub PaintPicture(picture As Image, x As Single, y As Single, width As Single, height As Single)
            Dim copy As Image = CType(picture.Clone(), Image)
            Dim area As New RectangleF(Px(x), Px(y), Px(width), Px(height))
            page.Add(Sub(g) g.DrawImage(copy, area))
            pageHeight = Math.Max(pageHeight, y + height)
        End Sub

        ''' <summary>Ends the page; the next output starts at the top of a new one.</summary>
        Public Sub NewPage()
            If page.Count > 0 Then
                Dim bmp As New Bitmap(CInt(Px(Width)), CInt(Px(pageHeight)) + 20)
                bmp.SetResolution(Dpi, Dpi)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.PageUnit = GraphicsUnit.Pixel
                    g.TextRenderingHint = Text.TextRenderingHint.AntiAliasGridFit
                    For Each draw As Action(Of Graphics) In page
                        draw(g)
                    Next
                End Using
                pages.Add(bmp)
            End If
            page.Clear()
            pageHeight = 0
            CurrentX = 0
            CurrentY = 0
        End Sub

        ''' <summary>Sends the document: each page becomes spool\yyyyMMdd-HHmmss-fff-N.png.</summary>
        Public Sub EndDoc()
            NewPage()
            Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
            Directory.CreateDirectory(folder)
            Dim stamp As String = Date.Now.ToString("yyyyMMdd-HHmmss-fff")
            For i As Integer = 0 To pages.Count - 1
                pages(i).Save(Path.Combine(folder, stamp & "-" & (i + 1) & ".png"), Imaging.ImageFormat.Png)
                pages(i).Dispose()
            Next
            pages.Clear()
        End Sub

        Private Shared Function Px(twips As Single) As Single
            Return twips / TwipsPerInch * Dpi
        End Function
    End Class
End Namespace
