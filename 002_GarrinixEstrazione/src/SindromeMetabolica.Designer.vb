<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SindromeMetabolica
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
        Me.btElaboraStatistica = New System.Windows.Forms.Button()
        Me.btElaboraStatisticaCompleta = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbQuadrimestre = New System.Windows.Forms.ComboBox()
        Me.chkSoloArruolati = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.STRUMENTIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPZIONIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SALVAARRUOLAMENTIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btElaboraStatistica
        '
        Me.btElaboraStatistica.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btElaboraStatistica.Location = New System.Drawing.Point(12, 185)
        Me.btElaboraStatistica.Name = "btElaboraStatistica"
        Me.btElaboraStatistica.Size = New System.Drawing.Size(216, 88)
        Me.btElaboraStatistica.TabIndex = 15
        Me.btElaboraStatistica.Text = "Avvia Statistica Sindrome Metabolica"
        Me.btElaboraStatistica.UseVisualStyleBackColor = True
        '
        'btElaboraStatisticaCompleta
        '
        Me.btElaboraStatisticaCompleta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btElaboraStatisticaCompleta.Location = New System.Drawing.Point(292, 185)
        Me.btElaboraStatisticaCompleta.Name = "btElaboraStatisticaCompleta"
        Me.btElaboraStatisticaCompleta.Size = New System.Drawing.Size(216, 88)
        Me.btElaboraStatisticaCompleta.TabIndex = 16
        Me.btElaboraStatisticaCompleta.Text = "Avvia Statistica Completa"
        Me.btElaboraStatisticaCompleta.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Periodo di riferimento"
        '
        'cbQuadrimestre
        '
        Me.cbQuadrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbQuadrimestre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbQuadrimestre.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbQuadrimestre.Items.AddRange(New Object() {"1 quadrimestre", "2 quadrimestre", "3 quadrimestre"})
        Me.cbQuadrimestre.Location = New System.Drawing.Point(223, 3)
        Me.cbQuadrimestre.Name = "cbQuadrimestre"
        Me.cbQuadrimestre.Size = New System.Drawing.Size(149, 24)
        Me.cbQuadrimestre.TabIndex = 12
        '
        'chkSoloArruolati
        '
        Me.chkSoloArruolati.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkSoloArruolati, 2)
        Me.chkSoloArruolati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoloArruolati.Location = New System.Drawing.Point(3, 63)
        Me.chkSoloArruolati.Name = "chkSoloArruolati"
        Me.chkSoloArruolati.Size = New System.Drawing.Size(260, 20)
        Me.chkSoloArruolati.TabIndex = 14
        Me.chkSoloArruolati.Text = "Solo pazienti arruolati nel progetto"
        Me.chkSoloArruolati.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.btElaboraStatistica)
        Me.Panel1.Controls.Add(Me.btElaboraStatisticaCompleta)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 344)
        Me.Panel1.TabIndex = 9
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar1, Me.StatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 322)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(520, 22)
        Me.StatusStrip1.TabIndex = 18
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar1.Visible = False
        '
        'StatusLabel1
        '
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.StatusLabel1.Text = "Pronto"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.STRUMENTIToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(520, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'STRUMENTIToolStripMenuItem
        '
        Me.STRUMENTIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OPZIONIToolStripMenuItem, Me.SALVAARRUOLAMENTIToolStripMenuItem})
        Me.STRUMENTIToolStripMenuItem.Name = "STRUMENTIToolStripMenuItem"
        Me.STRUMENTIToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.STRUMENTIToolStripMenuItem.Text = "STRUMENTI"
        '
        'OPZIONIToolStripMenuItem
        '
        Me.OPZIONIToolStripMenuItem.Name = "OPZIONIToolStripMenuItem"
        Me.OPZIONIToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OPZIONIToolStripMenuItem.Text = "OPZIONI"
        '
        'SALVAARRUOLAMENTIToolStripMenuItem
        '
        Me.SALVAARRUOLAMENTIToolStripMenuItem.Name = "SALVAARRUOLAMENTIToolStripMenuItem"
        Me.SALVAARRUOLAMENTIToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SALVAARRUOLAMENTIToolStripMenuItem.Text = "SALVA ARRUOLAMENTI"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbQuadrimestre, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkSoloArruolati, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 58)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(375, 121)
        Me.TableLayoutPanel1.TabIndex = 17
        '
        'SindromeMetabolica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 344)
        Me.Controls.Add(Me.Panel1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(528, 38)
        Me.Name = "SindromeMetabolica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sindrome Metabolica"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbQuadrimestre As System.Windows.Forms.ComboBox
    Friend WithEvents chkSoloArruolati As System.Windows.Forms.CheckBox
    Friend WithEvents btElaboraStatistica As System.Windows.Forms.Button
    Friend WithEvents btElaboraStatisticaCompleta As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents STRUMENTIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPZIONIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SALVAARRUOLAMENTIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
