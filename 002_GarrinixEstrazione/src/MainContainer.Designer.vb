<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainContainer
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainContainer))
        Me.MenuS1 = New System.Windows.Forms.MenuStrip()
        Me.FILEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ELABORAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESTRAZIONIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SindromeMetabolicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TOOLSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WINDOWSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HELPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuS1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuS1
        '
        Me.MenuS1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FILEToolStripMenuItem, Me.ELABORAToolStripMenuItem, Me.ESTRAZIONIToolStripMenuItem, Me.TOOLSToolStripMenuItem, Me.WINDOWSToolStripMenuItem, Me.HELPToolStripMenuItem})
        Me.MenuS1.Location = New System.Drawing.Point(0, 0)
        Me.MenuS1.MdiWindowListItem = Me.WINDOWSToolStripMenuItem
        Me.MenuS1.Name = "MenuS1"
        Me.MenuS1.Size = New System.Drawing.Size(812, 24)
        Me.MenuS1.TabIndex = 0
        Me.MenuS1.Text = "MenuStrip1"
        '
        'FILEToolStripMenuItem
        '
        Me.FILEToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FILEToolStripMenuItem.MergeIndex = 0
        Me.FILEToolStripMenuItem.Name = "FILEToolStripMenuItem"
        Me.FILEToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.FILEToolStripMenuItem.Text = "FILE"
        Me.FILEToolStripMenuItem.Visible = False
        '
        'ELABORAToolStripMenuItem
        '
        Me.ELABORAToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.ELABORAToolStripMenuItem.MergeIndex = 1
        Me.ELABORAToolStripMenuItem.Name = "ELABORAToolStripMenuItem"
        Me.ELABORAToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.ELABORAToolStripMenuItem.Text = "ELABORA"
        Me.ELABORAToolStripMenuItem.Visible = False
        '
        'ESTRAZIONIToolStripMenuItem
        '
        Me.ESTRAZIONIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SindromeMetabolicaToolStripMenuItem, Me.QuickToolStripMenuItem})
        Me.ESTRAZIONIToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.ESTRAZIONIToolStripMenuItem.MergeIndex = 4
        Me.ESTRAZIONIToolStripMenuItem.Name = "ESTRAZIONIToolStripMenuItem"
        Me.ESTRAZIONIToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.ESTRAZIONIToolStripMenuItem.Text = "ESTRAZIONI"
        '
        'SindromeMetabolicaToolStripMenuItem
        '
        Me.SindromeMetabolicaToolStripMenuItem.Image = My.Resources.Resources.cookie_bite
        Me.SindromeMetabolicaToolStripMenuItem.Name = "SindromeMetabolicaToolStripMenuItem"
        Me.SindromeMetabolicaToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.SindromeMetabolicaToolStripMenuItem.Text = "Sindrome Metabolica"
        '
        'TOOLSToolStripMenuItem
        '
        Me.TOOLSToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.TOOLSToolStripMenuItem.MergeIndex = 2
        Me.TOOLSToolStripMenuItem.Name = "TOOLSToolStripMenuItem"
        Me.TOOLSToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.TOOLSToolStripMenuItem.Text = "TOOLS"
        Me.TOOLSToolStripMenuItem.Visible = False
        '
        'WINDOWSToolStripMenuItem
        '
        Me.WINDOWSToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.WINDOWSToolStripMenuItem.MergeIndex = 3
        Me.WINDOWSToolStripMenuItem.Name = "WINDOWSToolStripMenuItem"
        Me.WINDOWSToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.WINDOWSToolStripMenuItem.Text = "WINDOWS"
        Me.WINDOWSToolStripMenuItem.Visible = False
        '
        'HELPToolStripMenuItem
        '
        Me.HELPToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.HELPToolStripMenuItem.MergeIndex = 5
        Me.HELPToolStripMenuItem.Name = "HELPToolStripMenuItem"
        Me.HELPToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.HELPToolStripMenuItem.Text = "HELP"
        Me.HELPToolStripMenuItem.Visible = False
        '
        'QuickToolStripMenuItem
        '
        Me.QuickToolStripMenuItem.Image = My.Resources.Resources.stickman_run_dash
        Me.QuickToolStripMenuItem.Name = "QuickToolStripMenuItem"
        Me.QuickToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.QuickToolStripMenuItem.Text = "Quick"
        '
        'MainContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 630)
        Me.Controls.Add(Me.MenuS1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuS1
        Me.Name = "MainContainer"
        Me.Text = "Tool Estrazione dati Garrinix"
        Me.MenuS1.ResumeLayout(False)
        Me.MenuS1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuS1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TOOLSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HELPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ESTRAZIONIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WINDOWSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SindromeMetabolicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FILEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ELABORAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
