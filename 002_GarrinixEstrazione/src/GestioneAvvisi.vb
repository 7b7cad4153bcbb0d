''' <summary>
''' Finestra di avviso: mostra il messaggio di un'eccezione (e delle sue InnerException) con
''' l'icona del tipo indicato.
''' </summary>
Public Class GestioneAvvisi
    Inherits System.Windows.Forms.Form

    Public Enum ImageType
        Warning
    End Enum

    ''' <summary>
    ''' The text shows the message of ex and then each nested InnerException message on its own
    ''' line, outermost first, so an exception with one inner gives two lines.
    ''' </summary>
    Public Sub New(ByVal ex As Exception, ByVal tipo As ImageType)
        Dim testo As String = ex.Message
        Dim inner As Exception = ex.InnerException
        Do While inner IsNot Nothing
            testo &= vbCrLf & inner.Message
            inner = inner.InnerException
        Loop

        Dim icona As New PictureBox With {.Image = SystemIcons.Warning.ToBitmap, .Location = New Point(12, 12), .Size = New Size(32, 32)}
        Dim messaggio As New Label With {.Text = testo, .Location = New Point(56, 12), .Size = New Size(360, 90)}
        ' DialogResult.OK closes the form when it is shown with ShowDialog, and AcceptButton below
        ' lets Enter press it.
        Dim btOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(341, 110)}

        Me.Text = "Garrinix - Avviso"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        ' A width of 428 leaves a 12-pixel margin to the right of the label, which ends at 56 +
        ' 360 = 416.
        Me.ClientSize = New Size(428, 145)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.AcceptButton = btOK
        Me.Controls.AddRange(New Control() {icona, messaggio, btOK})
    End Sub
End Class
