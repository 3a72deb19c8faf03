Public Class frmTicket
    ''' <summary>
    ''' Must be set before the form loads; if left Nothing, Load throws and ErrHandler gets the
    ''' error.
    ''' </summary>
    Public Property Ticket As Ticket = Nothing
    Private Sub frmTicket_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.icoConfig

            'Crea un objeto Image y lo establece como el recurso de imagen dentro del PictureBox.
            If Config.Logo <> "" Then
                ' Reading all bytes first releases the logo file; the stream stays open because
                ' the image is read from it.
                Dim ms As New IO.MemoryStream(IO.File.ReadAllBytes(Config.Logo))
                picLogo.Image = Image.FromStream(ms)

            Else

                picLogo.Size = New Size(0, 0)

            End If
            ' Allows 14 px per line, so 20 lines give a 280 px box.
            txtTicket.Height = Me.Ticket.TicketLines.Count * 14
            txtTicket.Location = New Point(0, (picLogo.Height + 10))
            ' One pass of Replace collapses pairs of breaks, but three breaks in a row still leave
            ' two.
            txtTicket.Text = String.Join(vbNewLine, Me.Ticket.TicketLines).Replace(vbNewLine & vbNewLine, vbNewLine)
            txtTicket.SelectionStart = 0
            txtTicket.SelectionLength = 0
            picCBB.Location = New Point(0, (picLogo.Height + txtTicket.Height + 10))
            picCBB.Image = ResizeImage(BarcodeImage(Me.Ticket.CBBText), 146, 146)

            ' Si no hay logo puesto el foco en el ticket.
            If CStr2(Config.Logo, "") <> "" Then
                picLogo.Focus()
            Else
                txtTicket.Focus()
            End If


        Catch ex As Exception

            ErrHandler(ex)

        End Try

    End Sub

End Class
