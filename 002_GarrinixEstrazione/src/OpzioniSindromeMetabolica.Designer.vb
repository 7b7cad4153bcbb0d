<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpzioniSindromeMetabolica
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
        Me.components = New System.ComponentModel.Container()
        Me.btSave = New System.Windows.Forms.Button()
        Me.btReset = New System.Windows.Forms.Button()
        Me.rbAddome = New System.Windows.Forms.RadioButton()
        Me.rbVita = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbPathGarrinixINI = New System.Windows.Forms.TextBox()
        Me.btBrowse = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAbilitaRicercaTrattamento = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbIpertrigliceridemiaATC = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbIperglicemiaATC = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbColesterolemiaATC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbIpertensioneATC = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btAttivaPrescrizSQLite = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lvProperties = New System.Windows.Forms.ListView()
        Me.lvMemory = New System.Windows.Forms.ListView()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btSave
        '
        Me.btSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSave.Location = New System.Drawing.Point(487, 408)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(75, 23)
        Me.btSave.TabIndex = 10
        Me.btSave.Text = "Salva"
        Me.btSave.UseVisualStyleBackColor = True
        '
        'btReset
        '
        Me.btReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btReset.Location = New System.Drawing.Point(406, 408)
        Me.btReset.Name = "btReset"
        Me.btReset.Size = New System.Drawing.Size(75, 23)
        Me.btReset.TabIndex = 11
        Me.btReset.Text = "Ripristina"
        Me.btReset.UseVisualStyleBackColor = True
        '
        'rbAddome
        '
        Me.rbAddome.AutoSize = True
        Me.rbAddome.Checked = True
        Me.rbAddome.Location = New System.Drawing.Point(29, 27)
        Me.rbAddome.Name = "rbAddome"
        Me.rbAddome.Size = New System.Drawing.Size(78, 20)
        Me.rbAddome.TabIndex = 13
        Me.rbAddome.TabStop = True
        Me.rbAddome.Text = "Addome"
        Me.rbAddome.UseVisualStyleBackColor = True
        '
        'rbVita
        '
        Me.rbVita.AutoSize = True
        Me.rbVita.Location = New System.Drawing.Point(180, 27)
        Me.rbVita.Name = "rbVita"
        Me.rbVita.Size = New System.Drawing.Size(49, 20)
        Me.rbVita.TabIndex = 14
        Me.rbVita.Text = "Vita"
        Me.rbVita.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbAddome)
        Me.GroupBox1.Controls.Add(Me.rbVita)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 318)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(554, 53)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Obesità addominale: usa misura di"
        '
        'tbPathGarrinixINI
        '
        Me.tbPathGarrinixINI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPathGarrinixINI.Location = New System.Drawing.Point(22, 404)
        Me.tbPathGarrinixINI.Name = "tbPathGarrinixINI"
        Me.tbPathGarrinixINI.Size = New System.Drawing.Size(285, 20)
        Me.tbPathGarrinixINI.TabIndex = 16
        Me.tbPathGarrinixINI.Text = "C:\GarrinixXp"
        '
        'btBrowse
        '
        Me.btBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btBrowse.Location = New System.Drawing.Point(313, 403)
        Me.btBrowse.Name = "btBrowse"
        Me.btBrowse.Size = New System.Drawing.Size(28, 21)
        Me.btBrowse.TabIndex = 17
        Me.btBrowse.Text = "..."
        Me.btBrowse.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 385)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(285, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Selezionare la cartella di installazione di Garrinix:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(554, 285)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(546, 259)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Liste ATC"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.chkAbilitaRicercaTrattamento)
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(537, 246)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Liste ATC per identificazione trattamento"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(296, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 94)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Abilitare questa ricerca solo se si ha un computer con almeno 1Gb di RAM libera (g" & _
            "eneralmente 2GB di ram installata)"
        '
        'chkAbilitaRicercaTrattamento
        '
        Me.chkAbilitaRicercaTrattamento.AutoSize = True
        Me.chkAbilitaRicercaTrattamento.Location = New System.Drawing.Point(14, 21)
        Me.chkAbilitaRicercaTrattamento.Name = "chkAbilitaRicercaTrattamento"
        Me.chkAbilitaRicercaTrattamento.Size = New System.Drawing.Size(213, 20)
        Me.chkAbilitaRicercaTrattamento.TabIndex = 13
        Me.chkAbilitaRicercaTrattamento.Text = "Abilita la ricerca del trattamento"
        Me.chkAbilitaRicercaTrattamento.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.tbIpertrigliceridemiaATC)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.tbIperglicemiaATC)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.tbColesterolemiaATC)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.tbIpertensioneATC)
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(14, 50)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(274, 190)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Ipertrigliceridemia"
        '
        'tbIpertrigliceridemiaATC
        '
        Me.tbIpertrigliceridemiaATC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbIpertrigliceridemiaATC.Location = New System.Drawing.Point(3, 18)
        Me.tbIpertrigliceridemiaATC.Name = "tbIpertrigliceridemiaATC"
        Me.tbIpertrigliceridemiaATC.Size = New System.Drawing.Size(253, 21)
        Me.tbIpertrigliceridemiaATC.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Iperglicemia"
        '
        'tbIperglicemiaATC
        '
        Me.tbIperglicemiaATC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbIperglicemiaATC.Location = New System.Drawing.Point(3, 60)
        Me.tbIperglicemiaATC.Name = "tbIperglicemiaATC"
        Me.tbIperglicemiaATC.Size = New System.Drawing.Size(253, 21)
        Me.tbIperglicemiaATC.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Colesterolemia"
        '
        'tbColesterolemiaATC
        '
        Me.tbColesterolemiaATC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbColesterolemiaATC.Location = New System.Drawing.Point(3, 102)
        Me.tbColesterolemiaATC.Name = "tbColesterolemiaATC"
        Me.tbColesterolemiaATC.Size = New System.Drawing.Size(253, 21)
        Me.tbColesterolemiaATC.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Ipertensione"
        '
        'tbIpertensioneATC
        '
        Me.tbIpertensioneATC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbIpertensioneATC.Location = New System.Drawing.Point(3, 144)
        Me.tbIpertensioneATC.Name = "tbIpertensioneATC"
        Me.tbIpertensioneATC.Size = New System.Drawing.Size(253, 21)
        Me.tbIpertensioneATC.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(294, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(237, 101)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "NB: Inserire i codici ATC da ricercare per ogni tipo di trattamento separati da P" & _
            "UNTO E VIRGOLA (;). Verranno presi in considerazione gli ATC che iniziano con il " & _
            "codice indicato."
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(546, 259)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Liste Esami"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvMemory)
        Me.TabPage3.Controls.Add(Me.lvProperties)
        Me.TabPage3.Controls.Add(Me.btAttivaPrescrizSQLite)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(546, 259)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ottimizzazioni"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btAttivaPrescrizSQLite
        '
        Me.btAttivaPrescrizSQLite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAttivaPrescrizSQLite.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btAttivaPrescrizSQLite.FlatAppearance.BorderSize = 3
        Me.btAttivaPrescrizSQLite.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.btAttivaPrescrizSQLite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.btAttivaPrescrizSQLite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAttivaPrescrizSQLite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAttivaPrescrizSQLite.Image = My.Resources.Resources.database
        Me.btAttivaPrescrizSQLite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btAttivaPrescrizSQLite.Location = New System.Drawing.Point(10, 6)
        Me.btAttivaPrescrizSQLite.Name = "btAttivaPrescrizSQLite"
        Me.btAttivaPrescrizSQLite.Size = New System.Drawing.Size(530, 67)
        Me.btAttivaPrescrizSQLite.TabIndex = 0
        Me.btAttivaPrescrizSQLite.Text = "Ottimizza Prescrizioni, Esiti di laboratorio, Banca dati Farmaci"
        Me.btAttivaPrescrizSQLite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btAttivaPrescrizSQLite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btAttivaPrescrizSQLite, "L'operazione potrebbe richiedere alcuni minuti durante i quali verranno inseriti i" & _
                "n un database temporaneo i dati qui indicati.")
        Me.btAttivaPrescrizSQLite.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lvProperties
        '
        Me.lvProperties.Location = New System.Drawing.Point(10, 79)
        Me.lvProperties.Name = "lvProperties"
        Me.lvProperties.Size = New System.Drawing.Size(271, 174)
        Me.lvProperties.TabIndex = 1
        Me.lvProperties.UseCompatibleStateImageBehavior = False
        '
        'lvMemory
        '
        Me.lvMemory.Location = New System.Drawing.Point(287, 79)
        Me.lvMemory.Name = "lvMemory"
        Me.lvMemory.Size = New System.Drawing.Size(253, 174)
        Me.lvMemory.TabIndex = 2
        Me.lvMemory.UseCompatibleStateImageBehavior = False
        '
        'OpzioniSindromeMetabolica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 445)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.tbPathGarrinixINI)
        Me.Controls.Add(Me.btBrowse)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btReset)
        Me.Controls.Add(Me.btSave)
        Me.MinimumSize = New System.Drawing.Size(524, 389)
        Me.Name = "OpzioniSindromeMetabolica"
        Me.Text = "OpzioniSindromeMetabolica"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btReset As System.Windows.Forms.Button
    Friend WithEvents rbAddome As System.Windows.Forms.RadioButton
    Friend WithEvents rbVita As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbPathGarrinixINI As System.Windows.Forms.TextBox
    Friend WithEvents btBrowse As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbIpertrigliceridemiaATC As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbIperglicemiaATC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbColesterolemiaATC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbIpertensioneATC As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkAbilitaRicercaTrattamento As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btAttivaPrescrizSQLite As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lvMemory As System.Windows.Forms.ListView
    Friend WithEvents lvProperties As System.Windows.Forms.ListView
End Class
