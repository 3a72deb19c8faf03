' Stand-in for Bytescout.BarCode, which can't be had here. It carries only what Com.BarcodeImage
' calls, and hands the QR encoding to ZXing.Net. The registration name and key are kept as given.
Imports System.Drawing
Imports ZXing
Imports ZXing.QrCode.Internal

Namespace Bytescout.BarCode

    Public Enum SymbologyType
        QRCode
    End Enum

    Public Enum QRErrorCorrectionLevel
        RecoveryCapacity15
    End Enum

    Public Enum QREncodeHint
        None
    End Enum

    Public Class BarcodeOptions
        Public Property QRErrorCorrectionLevel As QRErrorCorrectionLevel
        Public Property QREncodeHint As QREncodeHint
        Public Property QRVersion As Integer
    End Class

    Public Class Barcode
        Implements IDisposable

        Public Property RegistrationName As String
        Public Property RegistrationKey As String
        Public Property Symbology As SymbologyType
        Public Property Value As String
        Public ReadOnly Property Options As New BarcodeOptions

        ''' <summary>
        ''' The QR symbol of Value at QRVersion, or at the smallest larger version when Value doesn't
        ''' fit in it, drawn 4 pixels a module with a 4-module quiet zone.
        ''' </summary>
        Public Function GetImage() As Image
            Dim code As QRCode
            Try
                code = Encoder.encode(Value, ErrorCorrectionLevel.M, New Dictionary(Of EncodeHintType, Object) From {{EncodeHintType.QR_VERSION, Options.QRVersion}})
            Catch ex As WriterException
                code = Encoder.encode(Value, ErrorCorrectionLevel.M)
            End Try
            Dim modules As Integer = code.Matrix.Width
            Dim bmp As New Bitmap((modules + 8) * 4, (modules + 8) * 4)
            bmp.SetResolution(96, 96)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                For y As Integer = 0 To modules - 1
                    For x As Integer = 0 To modules - 1
                        If code.Matrix(x, y) = 1 Then g.FillRectangle(Brushes.Black, (x + 4) * 4, (y + 4) * 4, 4, 4)
                    Next
                Next
            End Using
            Return bmp
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
