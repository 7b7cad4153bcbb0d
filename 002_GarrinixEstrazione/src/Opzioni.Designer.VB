Imports System.Drawing.Color
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Opzioni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Opzioni))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPagePath = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbPathExport = New System.Windows.Forms.TextBox()
        Me.tbPathGarrinixINI = New System.Windows.Forms.TextBox()
        Me.btBrowseExportPath = New System.Windows.Forms.Button()
        Me.btBrowse = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPageParam = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkAppendiDataNomeFileQuick = New System.Windows.Forms.CheckBox()
        Me.tbNomeFileQuick = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dgvParametriQuick = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageNames = New System.Windows.Forms.TabPage()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbDoloreAnonimo = New System.Windows.Forms.CheckBox()
        Me.cbDoloreNominale = New System.Windows.Forms.CheckBox()
        Me.cbAppendiDataNomeFileDolore = New System.Windows.Forms.CheckBox()
        Me.tbNomeFileAnonimoDolore = New System.Windows.Forms.TextBox()
        Me.tbNomeFileNominaleDolore = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numProblemi = New System.Windows.Forms.NumericUpDown()
        Me.numTerapie = New System.Windows.Forms.NumericUpDown()
        Me.dtpEstrazioneBMI = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabPageAdvanced = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbDataStandard = New System.Windows.Forms.RadioButton()
        Me.tbDataCustom = New System.Windows.Forms.TextBox()
        Me.rbDataCustum = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.rbPuntoVirgola = New System.Windows.Forms.RadioButton()
        Me.tbSeparatoreCSVCustom = New System.Windows.Forms.TextBox()
        Me.rbCustom = New System.Windows.Forms.RadioButton()
        Me.rbTab = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btEstrai = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.btSalvaImpostazioni = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.VistaPazienteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PazienteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PazienteBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPagePath.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageParam.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgvParametriQuick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageNames.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numProblemi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTerapie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAdvanced.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VistaPazienteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PazienteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PazienteBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPagePath)
        Me.TabControl1.Controls.Add(Me.TabPageParam)
        Me.TabControl1.Controls.Add(Me.TabPageNames)
        Me.TabControl1.Controls.Add(Me.TabPageAdvanced)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(649, 462)
        Me.TabControl1.TabIndex = 23
        '
        'TabPagePath
        '
        Me.TabPagePath.Controls.Add(Me.Label4)
        Me.TabPagePath.Controls.Add(Me.DataGridView1)
        Me.TabPagePath.Controls.Add(Me.Label2)
        Me.TabPagePath.Controls.Add(Me.tbPathExport)
        Me.TabPagePath.Controls.Add(Me.tbPathGarrinixINI)
        Me.TabPagePath.Controls.Add(Me.btBrowseExportPath)
        Me.TabPagePath.Controls.Add(Me.btBrowse)
        Me.TabPagePath.Controls.Add(Me.Label1)
        Me.TabPagePath.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePath.Name = "TabPagePath"
        Me.TabPagePath.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePath.Size = New System.Drawing.Size(641, 436)
        Me.TabPagePath.TabIndex = 0
        Me.TabPagePath.Text = "Percorsi"
        Me.TabPagePath.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = Drawing.Color.DarkSeaGreen
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(506, 20)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Informazioni recuperate da Garrinix.ini"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(6, 149)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(506, 284)
        Me.DataGridView1.TabIndex = 28
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Cartella di esportazione"
        '
        'tbPathExport
        '
        Me.tbPathExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPathExport.Location = New System.Drawing.Point(6, 74)
        Me.tbPathExport.Name = "tbPathExport"
        Me.tbPathExport.Size = New System.Drawing.Size(506, 20)
        Me.tbPathExport.TabIndex = 26
        '
        'tbPathGarrinixINI
        '
        Me.tbPathGarrinixINI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPathGarrinixINI.Location = New System.Drawing.Point(6, 27)
        Me.tbPathGarrinixINI.Name = "tbPathGarrinixINI"
        Me.tbPathGarrinixINI.Size = New System.Drawing.Size(506, 20)
        Me.tbPathGarrinixINI.TabIndex = 8
        Me.tbPathGarrinixINI.Text = "C:\GarrinixXp"
        '
        'btBrowseExportPath
        '
        Me.btBrowseExportPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btBrowseExportPath.Location = New System.Drawing.Point(518, 74)
        Me.btBrowseExportPath.Name = "btBrowseExportPath"
        Me.btBrowseExportPath.Size = New System.Drawing.Size(28, 20)
        Me.btBrowseExportPath.TabIndex = 27
        Me.btBrowseExportPath.Text = "..."
        Me.btBrowseExportPath.UseVisualStyleBackColor = True
        '
        'btBrowse
        '
        Me.btBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btBrowse.Location = New System.Drawing.Point(518, 26)
        Me.btBrowse.Name = "btBrowse"
        Me.btBrowse.Size = New System.Drawing.Size(28, 21)
        Me.btBrowse.TabIndex = 9
        Me.btBrowse.Text = "..."
        Me.btBrowse.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Selezionare la cartella di installazione di Garrinix:"
        '
        'TabPageParam
        '
        Me.TabPageParam.Controls.Add(Me.TabControl3)
        Me.TabPageParam.Location = New System.Drawing.Point(4, 22)
        Me.TabPageParam.Name = "TabPageParam"
        Me.TabPageParam.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageParam.Size = New System.Drawing.Size(641, 436)
        Me.TabPageParam.TabIndex = 2
        Me.TabPageParam.Text = "Quick"
        Me.TabPageParam.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage3)
        Me.TabControl3.Controls.Add(Me.TabPage4)
        Me.TabControl3.Location = New System.Drawing.Point(3, 6)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(635, 430)
        Me.TabControl3.TabIndex = 25
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.chkAppendiDataNomeFileQuick)
        Me.TabPage3.Controls.Add(Me.tbNomeFileQuick)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(627, 404)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Nome Files"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Nome File:"
        '
        'chkAppendiDataNomeFileQuick
        '
        Me.chkAppendiDataNomeFileQuick.AutoSize = True
        Me.chkAppendiDataNomeFileQuick.Location = New System.Drawing.Point(19, 48)
        Me.chkAppendiDataNomeFileQuick.Name = "chkAppendiDataNomeFileQuick"
        Me.chkAppendiDataNomeFileQuick.Size = New System.Drawing.Size(140, 17)
        Me.chkAppendiDataNomeFileQuick.TabIndex = 25
        Me.chkAppendiDataNomeFileQuick.Text = "Appendi data estrazione"
        Me.chkAppendiDataNomeFileQuick.UseVisualStyleBackColor = True
        '
        'tbNomeFileQuick
        '
        Me.tbNomeFileQuick.Location = New System.Drawing.Point(79, 25)
        Me.tbNomeFileQuick.Name = "tbNomeFileQuick"
        Me.tbNomeFileQuick.Size = New System.Drawing.Size(198, 20)
        Me.tbNomeFileQuick.TabIndex = 25
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgvParametriQuick)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(627, 404)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Parametri"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgvParametriQuick
        '
        Me.dgvParametriQuick.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvParametriQuick.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvParametriQuick.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParametriQuick.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dgvParametriQuick.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvParametriQuick.Location = New System.Drawing.Point(6, 6)
        Me.dgvParametriQuick.Name = "dgvParametriQuick"
        Me.dgvParametriQuick.ReadOnly = True
        Me.dgvParametriQuick.Size = New System.Drawing.Size(372, 392)
        Me.dgvParametriQuick.TabIndex = 31
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nome"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Valore"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'TabPageNames
        '
        Me.TabPageNames.Controls.Add(Me.TabControl4)
        Me.TabPageNames.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNames.Name = "TabPageNames"
        Me.TabPageNames.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNames.Size = New System.Drawing.Size(641, 436)
        Me.TabPageNames.TabIndex = 1
        Me.TabPageNames.Text = "Dolore"
        Me.TabPageNames.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage5)
        Me.TabControl4.Controls.Add(Me.TabPage6)
        Me.TabControl4.Location = New System.Drawing.Point(3, 20)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(653, 261)
        Me.TabControl4.TabIndex = 35
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(645, 235)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Nomi Files"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbDoloreAnonimo)
        Me.GroupBox3.Controls.Add(Me.cbDoloreNominale)
        Me.GroupBox3.Controls.Add(Me.cbAppendiDataNomeFileDolore)
        Me.GroupBox3.Controls.Add(Me.tbNomeFileAnonimoDolore)
        Me.GroupBox3.Controls.Add(Me.tbNomeFileNominaleDolore)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(399, 105)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "NomeFile"
        '
        'cbDoloreAnonimo
        '
        Me.cbDoloreAnonimo.AutoSize = True
        Me.cbDoloreAnonimo.Location = New System.Drawing.Point(9, 43)
        Me.cbDoloreAnonimo.Name = "cbDoloreAnonimo"
        Me.cbDoloreAnonimo.Size = New System.Drawing.Size(161, 17)
        Me.cbDoloreAnonimo.TabIndex = 28
        Me.cbDoloreAnonimo.Text = "Crea file Anonimo con nome:"
        Me.cbDoloreAnonimo.UseVisualStyleBackColor = True
        '
        'cbDoloreNominale
        '
        Me.cbDoloreNominale.AutoSize = True
        Me.cbDoloreNominale.Location = New System.Drawing.Point(9, 19)
        Me.cbDoloreNominale.Name = "cbDoloreNominale"
        Me.cbDoloreNominale.Size = New System.Drawing.Size(164, 17)
        Me.cbDoloreNominale.TabIndex = 27
        Me.cbDoloreNominale.Text = "Crea file Nominale con nome:"
        Me.cbDoloreNominale.UseVisualStyleBackColor = True
        '
        'cbAppendiDataNomeFileDolore
        '
        Me.cbAppendiDataNomeFileDolore.AutoSize = True
        Me.cbAppendiDataNomeFileDolore.Location = New System.Drawing.Point(9, 66)
        Me.cbAppendiDataNomeFileDolore.Name = "cbAppendiDataNomeFileDolore"
        Me.cbAppendiDataNomeFileDolore.Size = New System.Drawing.Size(140, 17)
        Me.cbAppendiDataNomeFileDolore.TabIndex = 25
        Me.cbAppendiDataNomeFileDolore.Text = "Appendi data estrazione"
        Me.cbAppendiDataNomeFileDolore.UseVisualStyleBackColor = True
        '
        'tbNomeFileAnonimoDolore
        '
        Me.tbNomeFileAnonimoDolore.Location = New System.Drawing.Point(184, 40)
        Me.tbNomeFileAnonimoDolore.Name = "tbNomeFileAnonimoDolore"
        Me.tbNomeFileAnonimoDolore.Size = New System.Drawing.Size(198, 20)
        Me.tbNomeFileAnonimoDolore.TabIndex = 26
        '
        'tbNomeFileNominaleDolore
        '
        Me.tbNomeFileNominaleDolore.Location = New System.Drawing.Point(184, 14)
        Me.tbNomeFileNominaleDolore.Name = "tbNomeFileNominaleDolore"
        Me.tbNomeFileNominaleDolore.Size = New System.Drawing.Size(198, 20)
        Me.tbNomeFileNominaleDolore.TabIndex = 25
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(645, 235)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Parametri"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.08772!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.91228!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.numProblemi, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numTerapie, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpEstrazioneBMI, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(593, 130)
        Me.TableLayoutPanel1.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(182, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Data da cui cercare i valori MISURA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(224, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Numero di anni entro cui cercare le TERAPIE:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(227, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Numero di anni entro cui cercare i PROBLEMI:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numProblemi
        '
        Me.numProblemi.Location = New System.Drawing.Point(359, 69)
        Me.numProblemi.Name = "numProblemi"
        Me.numProblemi.Size = New System.Drawing.Size(77, 20)
        Me.numProblemi.TabIndex = 32
        Me.numProblemi.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'numTerapie
        '
        Me.numTerapie.Location = New System.Drawing.Point(359, 36)
        Me.numTerapie.Name = "numTerapie"
        Me.numTerapie.Size = New System.Drawing.Size(77, 20)
        Me.numTerapie.TabIndex = 33
        Me.numTerapie.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'dtpEstrazioneBMI
        '
        Me.dtpEstrazioneBMI.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEstrazioneBMI.Location = New System.Drawing.Point(359, 3)
        Me.dtpEstrazioneBMI.Name = "dtpEstrazioneBMI"
        Me.dtpEstrazioneBMI.Size = New System.Drawing.Size(97, 20)
        Me.dtpEstrazioneBMI.TabIndex = 21
        Me.dtpEstrazioneBMI.Value = New Date(2010, 1, 1, 0, 0, 0, 0)
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(359, 102)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(231, 25)
        Me.Panel2.TabIndex = 36
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 102)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 25)
        Me.Panel1.TabIndex = 35
        '
        'TabPageAdvanced
        '
        Me.TabPageAdvanced.Controls.Add(Me.TabControl2)
        Me.TabPageAdvanced.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAdvanced.Name = "TabPageAdvanced"
        Me.TabPageAdvanced.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAdvanced.Size = New System.Drawing.Size(641, 436)
        Me.TabPageAdvanced.TabIndex = 5
        Me.TabPageAdvanced.Text = "Avanzate"
        Me.TabPageAdvanced.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(656, 374)
        Me.TabControl2.TabIndex = 36
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(648, 348)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Formato CSV"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox1, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.16794!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 61.83206!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(642, 342)
        Me.TableLayoutPanel3.TabIndex = 36
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.rbDataStandard)
        Me.GroupBox2.Controls.Add(Me.tbDataCustom)
        Me.GroupBox2.Controls.Add(Me.rbDataCustum)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 93)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Formato delle date nel file CSV"
        '
        'rbDataStandard
        '
        Me.rbDataStandard.AutoSize = True
        Me.rbDataStandard.Checked = True
        Me.rbDataStandard.Location = New System.Drawing.Point(40, 19)
        Me.rbDataStandard.Name = "rbDataStandard"
        Me.rbDataStandard.Size = New System.Drawing.Size(174, 17)
        Me.rbDataStandard.TabIndex = 23
        Me.rbDataStandard.TabStop = True
        Me.rbDataStandard.Text = "Formato standard gg/MM/aaaa"
        Me.rbDataStandard.UseVisualStyleBackColor = True
        '
        'tbDataCustom
        '
        Me.tbDataCustom.Location = New System.Drawing.Point(159, 42)
        Me.tbDataCustom.Name = "tbDataCustom"
        Me.tbDataCustom.Size = New System.Drawing.Size(100, 20)
        Me.tbDataCustom.TabIndex = 25
        '
        'rbDataCustum
        '
        Me.rbDataCustum.AutoSize = True
        Me.rbDataCustum.Location = New System.Drawing.Point(40, 42)
        Me.rbDataCustum.Name = "rbDataCustum"
        Me.rbDataCustum.Size = New System.Drawing.Size(113, 17)
        Me.rbDataCustum.TabIndex = 24
        Me.rbDataCustum.Text = "Formato seguente:"
        Me.rbDataCustum.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.rbPuntoVirgola)
        Me.GroupBox1.Controls.Add(Me.tbSeparatoreCSVCustom)
        Me.GroupBox1.Controls.Add(Me.rbCustom)
        Me.GroupBox1.Controls.Add(Me.rbTab)
        Me.GroupBox1.Location = New System.Drawing.Point(324, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 93)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Separatore per esportazione in formato CSV"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(317, 57)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "salva"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rbPuntoVirgola
        '
        Me.rbPuntoVirgola.AutoSize = True
        Me.rbPuntoVirgola.Location = New System.Drawing.Point(21, 46)
        Me.rbPuntoVirgola.Name = "rbPuntoVirgola"
        Me.rbPuntoVirgola.Size = New System.Drawing.Size(96, 17)
        Me.rbPuntoVirgola.TabIndex = 13
        Me.rbPuntoVirgola.Text = "Punto e virgola"
        Me.rbPuntoVirgola.UseVisualStyleBackColor = True
        '
        'tbSeparatoreCSVCustom
        '
        Me.tbSeparatoreCSVCustom.Location = New System.Drawing.Point(87, 66)
        Me.tbSeparatoreCSVCustom.Name = "tbSeparatoreCSVCustom"
        Me.tbSeparatoreCSVCustom.Size = New System.Drawing.Size(30, 20)
        Me.tbSeparatoreCSVCustom.TabIndex = 16
        '
        'rbCustom
        '
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Location = New System.Drawing.Point(21, 69)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(48, 17)
        Me.rbCustom.TabIndex = 15
        Me.rbCustom.Text = "altro:"
        Me.rbCustom.UseVisualStyleBackColor = True
        '
        'rbTab
        '
        Me.rbTab.AutoSize = True
        Me.rbTab.Checked = True
        Me.rbTab.Location = New System.Drawing.Point(21, 23)
        Me.rbTab.Name = "rbTab"
        Me.rbTab.Size = New System.Drawing.Size(46, 17)
        Me.rbTab.TabIndex = 14
        Me.rbTab.TabStop = True
        Me.rbTab.Text = "TAB"
        Me.rbTab.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btEstrai)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(648, 348)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Debug"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btEstrai
        '
        Me.btEstrai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEstrai.Location = New System.Drawing.Point(15, 19)
        Me.btEstrai.Name = "btEstrai"
        Me.btEstrai.Size = New System.Drawing.Size(109, 41)
        Me.btEstrai.TabIndex = 11
        Me.btEstrai.Text = "Avvia Estrazione Dolore"
        Me.btEstrai.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(641, 436)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Licenze"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'btSalvaImpostazioni
        '
        Me.btSalvaImpostazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSalvaImpostazioni.Location = New System.Drawing.Point(570, 13)
        Me.btSalvaImpostazioni.Name = "btSalvaImpostazioni"
        Me.btSalvaImpostazioni.Size = New System.Drawing.Size(75, 27)
        Me.btSalvaImpostazioni.TabIndex = 24
        Me.btSalvaImpostazioni.Text = "Salva"
        Me.btSalvaImpostazioni.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'VistaPazienteBindingSource
        '
        '
        'PazienteBindingSource
        '
        '
        'PazienteBindingSource1
        '
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.51456!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.48544!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(655, 523)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btSalvaImpostazioni)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 471)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(649, 49)
        Me.Panel3.TabIndex = 0
        '
        'Opzioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 523)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(528, 38)
        Me.Name = "Opzioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opzioni"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPagePath.ResumeLayout(False)
        Me.TabPagePath.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageParam.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgvParametriQuick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageNames.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.numProblemi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTerapie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAdvanced.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VistaPazienteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PazienteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PazienteBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btSalvaImpostazioni As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents VistaPazienteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PazienteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PazienteBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPagePath As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbPathExport As System.Windows.Forms.TextBox
    Friend WithEvents tbPathGarrinixINI As System.Windows.Forms.TextBox
    Friend WithEvents btBrowseExportPath As System.Windows.Forms.Button
    Friend WithEvents btBrowse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPageNames As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numProblemi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTerapie As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtpEstrazioneBMI As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPageParam As System.Windows.Forms.TabPage
    Friend WithEvents TabPageAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDataStandard As System.Windows.Forms.RadioButton
    Friend WithEvents tbDataCustom As System.Windows.Forms.TextBox
    Friend WithEvents rbDataCustum As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents rbPuntoVirgola As System.Windows.Forms.RadioButton
    Friend WithEvents tbSeparatoreCSVCustom As System.Windows.Forms.TextBox
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbTab As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btEstrai As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkAppendiDataNomeFileQuick As System.Windows.Forms.CheckBox
    Friend WithEvents tbNomeFileQuick As System.Windows.Forms.TextBox
    Friend WithEvents dgvParametriQuick As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbDoloreAnonimo As System.Windows.Forms.CheckBox
    Friend WithEvents cbDoloreNominale As System.Windows.Forms.CheckBox
    Friend WithEvents cbAppendiDataNomeFileDolore As System.Windows.Forms.CheckBox
    Friend WithEvents tbNomeFileAnonimoDolore As System.Windows.Forms.TextBox
    Friend WithEvents tbNomeFileNominaleDolore As System.Windows.Forms.TextBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
End Class
