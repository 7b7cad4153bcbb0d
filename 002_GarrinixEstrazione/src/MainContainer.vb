''' <summary>
''' Serves as the MDI parent window: each click handler creates a fresh child form, attaches it
''' through MdiParent and shows it, so opening the same entry twice gives two independent windows.
''' The Quick handler also sets the child's window size and state before showing it.
''' </summary>
Public Class MainContainer

    Private Sub MainContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OpzioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' No existing instance is reused, so every click adds another Opzioni child.
        Dim frmI As New Opzioni
        frmI.MdiParent = Me
        frmI.Show()
    End Sub

    Private Sub SindromeMetabolicaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SindromeMetabolicaToolStripMenuItem.Click
        Dim frmI As New SindromeMetabolica
        frmI.MdiParent = Me
        frmI.Show()

    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs)
        Dim frmI As New SindromeMetabolica
        frmI.MdiParent = Me
        frmI.Show()
    End Sub

    Private Sub QuickToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles QuickToolStripMenuItem.Click
        Dim frmI As New Quick
        frmI.MdiParent = Me
        ' Mono sizes an AutoSize MDI child to its preferred size even when maximized, which leaves
        ' the window empty, so the child is not AutoSize.
        frmI.AutoSize = False
        frmI.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        frmI.WindowState = FormWindowState.Maximized
        frmI.Show()
        Me.Height = Me.Height
        ' Widening the parent by one pixel resizes it and makes the maximized Quick child lay out
        ' again to fill the client area; the width grows by one pixel on each open.
        Me.Width = Me.Width + 1
    End Sub
End Class
