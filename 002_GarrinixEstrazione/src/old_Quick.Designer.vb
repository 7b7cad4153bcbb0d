<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Quick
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Quick))
        Me.btEstrazioneQuick = New System.Windows.Forms.Button()
        Me.btSalvaXLS = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btSalvaCSV = New System.Windows.Forms.Button()
        Me.dtpDataFineEstrazione = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.STRUMENTIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPZIONIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btEstrazioneQuick
        '
        Me.btEstrazioneQuick.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEstrazioneQuick.Location = New System.Drawing.Point(12, 185)
        Me.btEstrazioneQuick.Name = "btEstrazioneQuick"
        Me.btEstrazioneQuick.Size = New System.Drawing.Size(216, 88)
        Me.btEstrazioneQuick.TabIndex = 15
        Me.btEstrazioneQuick.Text = "Avvia Estrazione Quick"
        Me.btEstrazioneQuick.UseVisualStyleBackColor = True
        '
        'btSalvaXLS
        '
        Me.btSalvaXLS.Enabled = False
        Me.btSalvaXLS.Location = New System.Drawing.Point(397, 232)
        Me.btSalvaXLS.Name = "btSalvaXLS"
        Me.btSalvaXLS.Size = New System.Drawing.Size(111, 41)
        Me.btSalvaXLS.TabIndex = 16
        Me.btSalvaXLS.Text = "Esporta XLS"
        Me.btSalvaXLS.UseVisualStyleBackColor = True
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
        Me.Label4.Text = "Indicare la data di estrazione"
        '
        'btSalvaCSV
        '
        Me.btSalvaCSV.Enabled = False
        Me.btSalvaCSV.Location = New System.Drawing.Point(397, 185)
        Me.btSalvaCSV.Name = "btSalvaCSV"
        Me.btSalvaCSV.Size = New System.Drawing.Size(111, 41)
        Me.btSalvaCSV.TabIndex = 15
        Me.btSalvaCSV.Text = "Esporta CSV"
        Me.btSalvaCSV.UseVisualStyleBackColor = True
        '
        'dtpDataFineEstrazione
        '
        Me.dtpDataFineEstrazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDataFineEstrazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataFineEstrazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFineEstrazione.Location = New System.Drawing.Point(273, 3)
        Me.dtpDataFineEstrazione.Name = "dtpDataFineEstrazione"
        Me.dtpDataFineEstrazione.Size = New System.Drawing.Size(99, 24)
        Me.dtpDataFineEstrazione.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.btEstrazioneQuick)
        Me.Panel1.Controls.Add(Me.btSalvaXLS)
        Me.Panel1.Controls.Add(Me.btSalvaCSV)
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
        Me.STRUMENTIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OPZIONIToolStripMenuItem})
        Me.STRUMENTIToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.STRUMENTIToolStripMenuItem.Name = "STRUMENTIToolStripMenuItem"
        Me.STRUMENTIToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.STRUMENTIToolStripMenuItem.Text = "STRUMENTI"
        '
        'OPZIONIToolStripMenuItem
        '
        Me.OPZIONIToolStripMenuItem.Name = "OPZIONIToolStripMenuItem"
        Me.OPZIONIToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OPZIONIToolStripMenuItem.Text = "OPZIONI"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpDataFineEstrazione, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 58)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(375, 121)
        Me.TableLayoutPanel1.TabIndex = 17
        '
        'Quick
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 344)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(528, 38)
        Me.Name = "Quick"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Garrinix Estrazione Dati"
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
    Friend WithEvents dtpDataFineEstrazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents btSalvaXLS As System.Windows.Forms.Button
    Friend WithEvents btSalvaCSV As System.Windows.Forms.Button
    Friend WithEvents btEstrazioneQuick As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents STRUMENTIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPZIONIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
