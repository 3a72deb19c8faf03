''' <summary>
''' Prints a receipt top to bottom through the VB6-compatible Printer object. The constructor
''' selects bold 9-point Consolas and direct printing, and each DrawImage or DrawString call places
''' content at CurrentY and moves it down, so output follows call order.
''' </summary>
Public Class POSPrinter
    Inherits Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer

    Public Sub New()
        Font = New Font("Consolas", 9, FontStyle.Bold)
        PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
    End Sub

    Public Sub DrawImage(picture As Image, Optional width As Integer = 1000, Optional height As Integer = 1000)
        If picture IsNot Nothing Then
            ' Centres with integer division: a page 4000 wide and a 1000-wide picture start at x =
            ' 1500.
            Me.PaintPicture(picture, (Me.Width - width) \ 2, Me.CurrentY, width, height)
            Me.CurrentY = Me.CurrentY + height + 20
        End If
    End Sub

    Public Sub DrawString(text As String, Optional horAlign As HorizontalAlignment = HorizontalAlignment.Center)
        ' A blank line prints one space in 5-point type, leaving a shorter gap than a text line.
        If text.Trim() = "" Then
            text = Space(1)
            Font = New Font("Consolas", 5, FontStyle.Regular)
        Else
            Font = New Font("Consolas", 9, FontStyle.Bold)
        End If

        Dim measuredWidth As Single = Me.TextWidth(text)

        Select Case horAlign
            Case HorizontalAlignment.Left
                Me.CurrentX = 0
            Case HorizontalAlignment.Center
                Me.CurrentX = ((Me.Width - measuredWidth) / 2)
            Case HorizontalAlignment.Right
                Me.CurrentX = (Me.Width - measuredWidth)
        End Select

        Me.Print(text)
    End Sub
End Class
