Partial Class Venta_Tablet
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Venta_Tablet))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtnumero = New System.Windows.Forms.TextBox()
        Me.txtmonto = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.lbl_reven = New System.Windows.Forms.Label()
        Me.txt_montoreven = New System.Windows.Forms.TextBox()
        Me.btn_gallo_tapado = New System.Windows.Forms.Button()
        Me.chk_imprimir = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblcliente = New System.Windows.Forms.Label()
        Me.txtcliente = New System.Windows.Forms.TextBox()
        Me.lblmonto = New System.Windows.Forms.Label()
        Me.lblnumero = New System.Windows.Forms.Label()
        Me.lblsorteo = New System.Windows.Forms.Label()
        Me.dtpfechasorteo = New System.Windows.Forms.DateTimePicker()
        Me.cbxtiposorteo = New System.Windows.Forms.ComboBox()
        Me.tecmenos = New System.Windows.Forms.Button()
        Me.lbltotalapagar = New System.Windows.Forms.Label()
        Me.dgv_numeros = New System.Windows.Forms.DataGridView()
        Me.Numero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltotalapagarformateado = New System.Windows.Forms.Label()
        Me.LblMensajes = New System.Windows.Forms.Label()
        Me.dgv_ventas_sorteo = New System.Windows.Forms.DataGridView()
        Me.Venta024 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total024 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Venta2549 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total2549 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Venta5074 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total5074 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.venta7599 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total7599 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_SorteoActual = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl_monto_ventas_sorteo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dgvdatos = New System.Windows.Forms.DataGridView()
        Me.lbl_monto_comision_sorteo = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dvg_ventas_reventados = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consulta = New System.Windows.Forms.GroupBox()
        Me.txttiposorteo = New System.Windows.Forms.TextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.total_monto_reventado = New System.Windows.Forms.Label()
        Me.Lbl_mensajesconsecutivo = New System.Windows.Forms.Label()
        Me.LblMensajesRestringidos = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnpagareimagen = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.imgQR = New System.Windows.Forms.PictureBox()
        Me.btn_qr_simple = New System.Windows.Forms.Button()
        Me.btn_qr_encrip = New System.Windows.Forms.Button()
        Me.btn_reportes = New System.Windows.Forms.Button()
        Me.venderterminaciones = New System.Windows.Forms.Button()
        Me.venderrangos = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pbx_imagen_papel = New System.Windows.Forms.PictureBox()
        Me.btnpagareimprimir = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_numeros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgv_ventas_sorteo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dvg_ventas_reventados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Consulta.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.imgQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_imagen_papel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtnumero
        '
        Me.txtnumero.Font = New System.Drawing.Font("Lucida Fax", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumero.Location = New System.Drawing.Point(148, 286)
        Me.txtnumero.Margin = New System.Windows.Forms.Padding(4)
        Me.txtnumero.MaxLength = 150
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.ShortcutsEnabled = False
        Me.txtnumero.Size = New System.Drawing.Size(248, 38)
        Me.txtnumero.TabIndex = 3
        '
        'txtmonto
        '
        Me.txtmonto.Font = New System.Drawing.Font("Lucida Fax", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmonto.Location = New System.Drawing.Point(133, 224)
        Me.txtmonto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmonto.Name = "txtmonto"
        Me.txtmonto.ShortcutsEnabled = False
        Me.txtmonto.Size = New System.Drawing.Size(116, 38)
        Me.txtmonto.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.lbl_reven)
        Me.GroupBox1.Controls.Add(Me.txt_montoreven)
        Me.GroupBox1.Controls.Add(Me.btn_gallo_tapado)
        Me.GroupBox1.Controls.Add(Me.chk_imprimir)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblcliente)
        Me.GroupBox1.Controls.Add(Me.txtcliente)
        Me.GroupBox1.Controls.Add(Me.lblmonto)
        Me.GroupBox1.Controls.Add(Me.lblnumero)
        Me.GroupBox1.Controls.Add(Me.lblsorteo)
        Me.GroupBox1.Controls.Add(Me.dtpfechasorteo)
        Me.GroupBox1.Controls.Add(Me.cbxtiposorteo)
        Me.GroupBox1.Controls.Add(Me.txtnumero)
        Me.GroupBox1.Controls.Add(Me.txtmonto)
        Me.GroupBox1.Location = New System.Drawing.Point(989, 406)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(555, 334)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(451, 94)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(69, 44)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = "%Ajuste"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'lbl_reven
        '
        Me.lbl_reven.AutoSize = True
        Me.lbl_reven.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.lbl_reven.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_reven.Location = New System.Drawing.Point(252, 228)
        Me.lbl_reven.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_reven.Name = "lbl_reven"
        Me.lbl_reven.Size = New System.Drawing.Size(153, 32)
        Me.lbl_reven.TabIndex = 16
        Me.lbl_reven.Text = "Reventado:"
        '
        'txt_montoreven
        '
        Me.txt_montoreven.Font = New System.Drawing.Font("Lucida Fax", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_montoreven.Location = New System.Drawing.Point(416, 224)
        Me.txt_montoreven.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_montoreven.Name = "txt_montoreven"
        Me.txt_montoreven.ShortcutsEnabled = False
        Me.txt_montoreven.Size = New System.Drawing.Size(121, 38)
        Me.txt_montoreven.TabIndex = 15
        '
        'btn_gallo_tapado
        '
        Me.btn_gallo_tapado.BackgroundImage = CType(resources.GetObject("btn_gallo_tapado.BackgroundImage"), System.Drawing.Image)
        Me.btn_gallo_tapado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_gallo_tapado.Location = New System.Drawing.Point(459, 162)
        Me.btn_gallo_tapado.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btn_gallo_tapado.Name = "btn_gallo_tapado"
        Me.btn_gallo_tapado.Size = New System.Drawing.Size(43, 39)
        Me.btn_gallo_tapado.TabIndex = 14
        Me.btn_gallo_tapado.UseVisualStyleBackColor = True
        '
        'chk_imprimir
        '
        Me.chk_imprimir.AutoSize = True
        Me.chk_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_imprimir.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.chk_imprimir.Location = New System.Drawing.Point(417, 290)
        Me.chk_imprimir.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk_imprimir.Name = "chk_imprimir"
        Me.chk_imprimir.Size = New System.Drawing.Size(118, 24)
        Me.chk_imprimir.TabIndex = 13
        Me.chk_imprimir.Text = "No Imprimir"
        Me.chk_imprimir.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(449, 33)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 43)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.WaitOnLoad = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(8, 105)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 35)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Fecha:"
        '
        'lblcliente
        '
        Me.lblcliente.AutoSize = True
        Me.lblcliente.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcliente.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblcliente.Location = New System.Drawing.Point(8, 164)
        Me.lblcliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.Size = New System.Drawing.Size(116, 35)
        Me.lblcliente.TabIndex = 8
        Me.lblcliente.Text = "Cliente:"
        '
        'txtcliente
        '
        Me.txtcliente.Font = New System.Drawing.Font("Lucida Fax", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcliente.Location = New System.Drawing.Point(136, 162)
        Me.txtcliente.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcliente.Name = "txtcliente"
        Me.txtcliente.ShortcutsEnabled = False
        Me.txtcliente.Size = New System.Drawing.Size(311, 38)
        Me.txtcliente.TabIndex = 1
        Me.txtcliente.Text = "Contado"
        '
        'lblmonto
        '
        Me.lblmonto.AutoSize = True
        Me.lblmonto.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.lblmonto.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblmonto.Location = New System.Drawing.Point(8, 228)
        Me.lblmonto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblmonto.Name = "lblmonto"
        Me.lblmonto.Size = New System.Drawing.Size(98, 32)
        Me.lblmonto.TabIndex = 9
        Me.lblmonto.Text = "Monto:"
        '
        'lblnumero
        '
        Me.lblnumero.AutoSize = True
        Me.lblnumero.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnumero.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblnumero.Location = New System.Drawing.Point(5, 290)
        Me.lblnumero.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblnumero.Name = "lblnumero"
        Me.lblnumero.Size = New System.Drawing.Size(129, 35)
        Me.lblnumero.TabIndex = 10
        Me.lblnumero.Text = "Número:"
        '
        'lblsorteo
        '
        Me.lblsorteo.AutoSize = True
        Me.lblsorteo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsorteo.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblsorteo.Location = New System.Drawing.Point(8, 43)
        Me.lblsorteo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsorteo.Name = "lblsorteo"
        Me.lblsorteo.Size = New System.Drawing.Size(109, 35)
        Me.lblsorteo.TabIndex = 6
        Me.lblsorteo.Text = "Sorteo:"
        '
        'dtpfechasorteo
        '
        Me.dtpfechasorteo.Font = New System.Drawing.Font("Lucida Fax", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfechasorteo.Location = New System.Drawing.Point(136, 103)
        Me.dtpfechasorteo.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpfechasorteo.Name = "dtpfechasorteo"
        Me.dtpfechasorteo.Size = New System.Drawing.Size(311, 31)
        Me.dtpfechasorteo.TabIndex = 5
        '
        'cbxtiposorteo
        '
        Me.cbxtiposorteo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxtiposorteo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxtiposorteo.FormattingEnabled = True
        Me.cbxtiposorteo.Location = New System.Drawing.Point(136, 39)
        Me.cbxtiposorteo.Margin = New System.Windows.Forms.Padding(4)
        Me.cbxtiposorteo.Name = "cbxtiposorteo"
        Me.cbxtiposorteo.Size = New System.Drawing.Size(296, 43)
        Me.cbxtiposorteo.TabIndex = 0
        '
        'tecmenos
        '
        Me.tecmenos.BackColor = System.Drawing.Color.Red
        Me.tecmenos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.tecmenos.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tecmenos.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tecmenos.Location = New System.Drawing.Point(996, 5)
        Me.tecmenos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tecmenos.Name = "tecmenos"
        Me.tecmenos.Size = New System.Drawing.Size(53, 43)
        Me.tecmenos.TabIndex = 24
        Me.tecmenos.Text = "X"
        Me.tecmenos.UseVisualStyleBackColor = False
        '
        'lbltotalapagar
        '
        Me.lbltotalapagar.AutoSize = True
        Me.lbltotalapagar.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalapagar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbltotalapagar.Location = New System.Drawing.Point(16, 22)
        Me.lbltotalapagar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbltotalapagar.Name = "lbltotalapagar"
        Me.lbltotalapagar.Size = New System.Drawing.Size(86, 39)
        Me.lbltotalapagar.TabIndex = 0
        Me.lbltotalapagar.Text = "Total"
        Me.lbltotalapagar.Visible = False
        '
        'dgv_numeros
        '
        Me.dgv_numeros.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(200, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.ForestGreen
        Me.dgv_numeros.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_numeros.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_numeros.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_numeros.BackgroundColor = System.Drawing.Color.MintCream
        Me.dgv_numeros.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.dgv_numeros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_numeros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Numero, Me.Monto})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.MenuText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.ForestGreen
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_numeros.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_numeros.Location = New System.Drawing.Point(989, 0)
        Me.dgv_numeros.Margin = New System.Windows.Forms.Padding(4)
        Me.dgv_numeros.Name = "dgv_numeros"
        Me.dgv_numeros.ReadOnly = True
        Me.dgv_numeros.RowHeadersWidth = 40
        Me.dgv_numeros.Size = New System.Drawing.Size(411, 284)
        Me.dgv_numeros.TabIndex = 1
        '
        'Numero
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Numero.DefaultCellStyle = DataGridViewCellStyle3
        Me.Numero.FillWeight = 130.0!
        Me.Numero.HeaderText = "Núm."
        Me.Numero.MaxInputLength = 2
        Me.Numero.MinimumWidth = 6
        Me.Numero.Name = "Numero"
        Me.Numero.ReadOnly = True
        Me.Numero.Width = 67
        '
        'Monto
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Monto.DefaultCellStyle = DataGridViewCellStyle4
        Me.Monto.FillWeight = 130.0!
        Me.Monto.HeaderText = "Monto"
        Me.Monto.MinimumWidth = 6
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 73
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbltotalapagarformateado)
        Me.GroupBox2.Controls.Add(Me.lbltotalapagar)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Location = New System.Drawing.Point(989, 309)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(263, 98)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Monto a Pagar"
        '
        'lbltotalapagarformateado
        '
        Me.lbltotalapagarformateado.AutoSize = True
        Me.lbltotalapagarformateado.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalapagarformateado.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbltotalapagarformateado.Location = New System.Drawing.Point(65, 38)
        Me.lbltotalapagarformateado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbltotalapagarformateado.Name = "lbltotalapagarformateado"
        Me.lbltotalapagarformateado.Size = New System.Drawing.Size(86, 39)
        Me.lbltotalapagarformateado.TabIndex = 1
        Me.lbltotalapagarformateado.Text = "Total"
        '
        'LblMensajes
        '
        Me.LblMensajes.AutoSize = True
        Me.LblMensajes.Font = New System.Drawing.Font("Calibri", 16.0!)
        Me.LblMensajes.ForeColor = System.Drawing.Color.Honeydew
        Me.LblMensajes.Location = New System.Drawing.Point(4, 37)
        Me.LblMensajes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMensajes.Name = "LblMensajes"
        Me.LblMensajes.Size = New System.Drawing.Size(150, 33)
        Me.LblMensajes.TabIndex = 14
        Me.LblMensajes.Text = "LblMensajes"
        '
        'dgv_ventas_sorteo
        '
        Me.dgv_ventas_sorteo.AllowUserToAddRows = False
        Me.dgv_ventas_sorteo.AllowUserToDeleteRows = False
        Me.dgv_ventas_sorteo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_ventas_sorteo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Venta024, Me.Total024, Me.Venta2549, Me.Total2549, Me.Venta5074, Me.total5074, Me.venta7599, Me.Total7599})
        Me.dgv_ventas_sorteo.Location = New System.Drawing.Point(0, 0)
        Me.dgv_ventas_sorteo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dgv_ventas_sorteo.Name = "dgv_ventas_sorteo"
        Me.dgv_ventas_sorteo.ReadOnly = True
        Me.dgv_ventas_sorteo.RowHeadersWidth = 51
        Me.dgv_ventas_sorteo.Size = New System.Drawing.Size(983, 713)
        Me.dgv_ventas_sorteo.TabIndex = 26
        '
        'Venta024
        '
        Me.Venta024.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Venta024.DefaultCellStyle = DataGridViewCellStyle5
        Me.Venta024.HeaderText = "Num"
        Me.Venta024.MinimumWidth = 6
        Me.Venta024.Name = "Venta024"
        Me.Venta024.ReadOnly = True
        Me.Venta024.Width = 64
        '
        'Total024
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Total024.DefaultCellStyle = DataGridViewCellStyle6
        Me.Total024.HeaderText = "Total"
        Me.Total024.MinimumWidth = 6
        Me.Total024.Name = "Total024"
        Me.Total024.ReadOnly = True
        Me.Total024.Width = 115
        '
        'Venta2549
        '
        Me.Venta2549.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Venta2549.DefaultCellStyle = DataGridViewCellStyle7
        Me.Venta2549.HeaderText = "Num"
        Me.Venta2549.MinimumWidth = 6
        Me.Venta2549.Name = "Venta2549"
        Me.Venta2549.ReadOnly = True
        Me.Venta2549.Width = 64
        '
        'Total2549
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Total2549.DefaultCellStyle = DataGridViewCellStyle8
        Me.Total2549.HeaderText = "Total"
        Me.Total2549.MinimumWidth = 6
        Me.Total2549.Name = "Total2549"
        Me.Total2549.ReadOnly = True
        Me.Total2549.Width = 115
        '
        'Venta5074
        '
        Me.Venta5074.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Venta5074.DefaultCellStyle = DataGridViewCellStyle13
        Me.Venta5074.HeaderText = "Num"
        Me.Venta5074.MinimumWidth = 6
        Me.Venta5074.Name = "Venta5074"
        Me.Venta5074.ReadOnly = True
        Me.Venta5074.Width = 64
        '
        'total5074
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.total5074.DefaultCellStyle = DataGridViewCellStyle14
        Me.total5074.HeaderText = "Total"
        Me.total5074.MinimumWidth = 6
        Me.total5074.Name = "total5074"
        Me.total5074.ReadOnly = True
        Me.total5074.Width = 115
        '
        'venta7599
        '
        Me.venta7599.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.venta7599.DefaultCellStyle = DataGridViewCellStyle15
        Me.venta7599.HeaderText = "Num"
        Me.venta7599.MinimumWidth = 6
        Me.venta7599.Name = "venta7599"
        Me.venta7599.ReadOnly = True
        Me.venta7599.Width = 64
        '
        'Total7599
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle16.Format = "N0"
        DataGridViewCellStyle16.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Total7599.DefaultCellStyle = DataGridViewCellStyle16
        Me.Total7599.HeaderText = "Total"
        Me.Total7599.MinimumWidth = 6
        Me.Total7599.Name = "Total7599"
        Me.Total7599.ReadOnly = True
        Me.Total7599.Width = 115
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel2.Controls.Add(Me.lbl_SorteoActual)
        Me.Panel2.Controls.Add(Me.LblMensajes)
        Me.Panel2.Location = New System.Drawing.Point(0, 729)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(878, 95)
        Me.Panel2.TabIndex = 28
        '
        'lbl_SorteoActual
        '
        Me.lbl_SorteoActual.AutoSize = True
        Me.lbl_SorteoActual.Font = New System.Drawing.Font("Lucida Fax", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SorteoActual.Location = New System.Drawing.Point(3, 7)
        Me.lbl_SorteoActual.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_SorteoActual.Name = "lbl_SorteoActual"
        Me.lbl_SorteoActual.Size = New System.Drawing.Size(175, 27)
        Me.lbl_SorteoActual.TabIndex = 15
        Me.lbl_SorteoActual.Text = "Sorteo Actual"
        Me.lbl_SorteoActual.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Black
        Me.GroupBox3.Controls.Add(Me.lbl_monto_ventas_sorteo)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox3.Location = New System.Drawing.Point(1407, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(213, 98)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Total Ventas del Sorteo:"
        '
        'lbl_monto_ventas_sorteo
        '
        Me.lbl_monto_ventas_sorteo.AutoSize = True
        Me.lbl_monto_ventas_sorteo.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_monto_ventas_sorteo.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_monto_ventas_sorteo.Location = New System.Drawing.Point(7, 50)
        Me.lbl_monto_ventas_sorteo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_monto_ventas_sorteo.Name = "lbl_monto_ventas_sorteo"
        Me.lbl_monto_ventas_sorteo.Size = New System.Drawing.Size(86, 39)
        Me.lbl_monto_ventas_sorteo.TabIndex = 1
        Me.lbl_monto_ventas_sorteo.Text = "Total"
        '
        'Timer1
        '
        Me.Timer1.Interval = 4000
        '
        'dgvdatos
        '
        Me.dgvdatos.AllowUserToAddRows = False
        Me.dgvdatos.AllowUserToDeleteRows = False
        Me.dgvdatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdatos.Location = New System.Drawing.Point(89, 715)
        Me.dgvdatos.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvdatos.Name = "dgvdatos"
        Me.dgvdatos.ReadOnly = True
        Me.dgvdatos.RowHeadersWidth = 51
        Me.dgvdatos.Size = New System.Drawing.Size(892, 16)
        Me.dgvdatos.TabIndex = 29
        Me.dgvdatos.Visible = False
        '
        'lbl_monto_comision_sorteo
        '
        Me.lbl_monto_comision_sorteo.AutoSize = True
        Me.lbl_monto_comision_sorteo.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_monto_comision_sorteo.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_monto_comision_sorteo.Location = New System.Drawing.Point(27, 43)
        Me.lbl_monto_comision_sorteo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_monto_comision_sorteo.Name = "lbl_monto_comision_sorteo"
        Me.lbl_monto_comision_sorteo.Size = New System.Drawing.Size(86, 39)
        Me.lbl_monto_comision_sorteo.TabIndex = 1
        Me.lbl_monto_comision_sorteo.Text = "Total"
        Me.lbl_monto_comision_sorteo.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Black
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.lbl_monto_comision_sorteo)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox4.Location = New System.Drawing.Point(1405, 206)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(213, 98)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Hora "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 43)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 28)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Timer"
        '
        'dvg_ventas_reventados
        '
        Me.dvg_ventas_reventados.AllowUserToAddRows = False
        Me.dvg_ventas_reventados.AllowUserToDeleteRows = False
        Me.dvg_ventas_reventados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dvg_ventas_reventados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Column3, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Column4})
        Me.dvg_ventas_reventados.Location = New System.Drawing.Point(0, 0)
        Me.dvg_ventas_reventados.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dvg_ventas_reventados.Name = "dvg_ventas_reventados"
        Me.dvg_ventas_reventados.ReadOnly = True
        Me.dvg_ventas_reventados.RowHeadersVisible = False
        Me.dvg_ventas_reventados.RowHeadersWidth = 51
        Me.dvg_ventas_reventados.Size = New System.Drawing.Size(983, 730)
        Me.dvg_ventas_reventados.TabIndex = 38
        Me.dvg_ventas_reventados.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.HeaderText = "Num"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 32
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle10.NullValue = Nothing
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 67
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column1.HeaderText = "Revent."
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 82
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn3.HeaderText = "Num"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 32
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle17.Format = "N0"
        DataGridViewCellStyle17.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 67
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column2.HeaderText = "Revent."
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 82
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn5.HeaderText = "Num"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 32
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle20.Format = "N0"
        DataGridViewCellStyle20.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 67
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column3.HeaderText = "Revent."
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 82
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn7.HeaderText = "Num"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 32
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle23.Format = "N0"
        DataGridViewCellStyle23.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 67
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column4.HeaderText = "Revent."
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 82
        '
        'Consulta
        '
        Me.Consulta.BackColor = System.Drawing.Color.CadetBlue
        Me.Consulta.Controls.Add(Me.txttiposorteo)
        Me.Consulta.Controls.Add(Me.RadioButton2)
        Me.Consulta.Controls.Add(Me.RadioButton1)
        Me.Consulta.Controls.Add(Me.PictureBox4)
        Me.Consulta.Controls.Add(Me.PictureBox3)
        Me.Consulta.Controls.Add(Me.PictureBox2)
        Me.Consulta.ForeColor = System.Drawing.Color.Black
        Me.Consulta.Location = New System.Drawing.Point(1551, 315)
        Me.Consulta.Margin = New System.Windows.Forms.Padding(4)
        Me.Consulta.Name = "Consulta"
        Me.Consulta.Padding = New System.Windows.Forms.Padding(4)
        Me.Consulta.Size = New System.Drawing.Size(145, 87)
        Me.Consulta.TabIndex = 39
        Me.Consulta.TabStop = False
        Me.Consulta.Text = "Con. Reventados"
        Me.Consulta.Visible = False
        '
        'txttiposorteo
        '
        Me.txttiposorteo.BackColor = System.Drawing.Color.Red
        Me.txttiposorteo.Font = New System.Drawing.Font("MS Reference Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttiposorteo.ForeColor = System.Drawing.Color.White
        Me.txttiposorteo.Location = New System.Drawing.Point(19, 39)
        Me.txttiposorteo.Margin = New System.Windows.Forms.Padding(4)
        Me.txttiposorteo.Multiline = True
        Me.txttiposorteo.Name = "txttiposorteo"
        Me.txttiposorteo.Size = New System.Drawing.Size(232, 40)
        Me.txttiposorteo.TabIndex = 44
        Me.txttiposorteo.Text = "Lista Uno"
        Me.txttiposorteo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txttiposorteo.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(7, 59)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(84, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Lista Dos"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 28)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(84, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Lista Uno"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(19, 49)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(233, 38)
        Me.PictureBox4.TabIndex = 41
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.reventados
        Me.PictureBox3.Location = New System.Drawing.Point(25, 42)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(233, 38)
        Me.PictureBox3.TabIndex = 40
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.reventados
        Me.PictureBox2.Location = New System.Drawing.Point(19, 49)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(233, 38)
        Me.PictureBox2.TabIndex = 37
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Black
        Me.GroupBox5.Controls.Add(Me.total_monto_reventado)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox5.Location = New System.Drawing.Point(1405, 105)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(213, 98)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Total Ventas Reventados:"
        Me.GroupBox5.Visible = False
        '
        'total_monto_reventado
        '
        Me.total_monto_reventado.AutoSize = True
        Me.total_monto_reventado.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_monto_reventado.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.total_monto_reventado.Location = New System.Drawing.Point(7, 50)
        Me.total_monto_reventado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_monto_reventado.Name = "total_monto_reventado"
        Me.total_monto_reventado.Size = New System.Drawing.Size(86, 39)
        Me.total_monto_reventado.TabIndex = 1
        Me.total_monto_reventado.Text = "Total"
        '
        'Lbl_mensajesconsecutivo
        '
        Me.Lbl_mensajesconsecutivo.AutoSize = True
        Me.Lbl_mensajesconsecutivo.Font = New System.Drawing.Font("Calibri", 16.0!)
        Me.Lbl_mensajesconsecutivo.ForeColor = System.Drawing.Color.Honeydew
        Me.Lbl_mensajesconsecutivo.Location = New System.Drawing.Point(13, 834)
        Me.Lbl_mensajesconsecutivo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_mensajesconsecutivo.Name = "Lbl_mensajesconsecutivo"
        Me.Lbl_mensajesconsecutivo.Size = New System.Drawing.Size(29, 33)
        Me.Lbl_mensajesconsecutivo.TabIndex = 49
        Me.Lbl_mensajesconsecutivo.Text = ".."
        '
        'LblMensajesRestringidos
        '
        Me.LblMensajesRestringidos.AutoSize = True
        Me.LblMensajesRestringidos.Font = New System.Drawing.Font("Calibri", 16.0!)
        Me.LblMensajesRestringidos.ForeColor = System.Drawing.Color.Honeydew
        Me.LblMensajesRestringidos.Location = New System.Drawing.Point(13, 867)
        Me.LblMensajesRestringidos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMensajesRestringidos.Name = "LblMensajesRestringidos"
        Me.LblMensajesRestringidos.Size = New System.Drawing.Size(29, 33)
        Me.LblMensajesRestringidos.TabIndex = 50
        Me.LblMensajesRestringidos.Text = ".."
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.Location = New System.Drawing.Point(1547, 775)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(117, 47)
        Me.Button8.TabIndex = 51
        Me.Button8.Text = "Copiar de Whastapp"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.UseVisualStyleBackColor = False
        '
        'btnpagareimagen
        '
        Me.btnpagareimagen.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btnpagareimagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnpagareimagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpagareimagen.Image = CType(resources.GetObject("btnpagareimagen.Image"), System.Drawing.Image)
        Me.btnpagareimagen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnpagareimagen.Location = New System.Drawing.Point(1401, 331)
        Me.btnpagareimagen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnpagareimagen.Name = "btnpagareimagen"
        Me.btnpagareimagen.Size = New System.Drawing.Size(124, 73)
        Me.btnpagareimagen.TabIndex = 48
        Me.btnpagareimagen.Text = "Imagen"
        Me.btnpagareimagen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnpagareimagen.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.Location = New System.Drawing.Point(1547, 406)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(117, 47)
        Me.Button6.TabIndex = 47
        Me.Button6.Text = "Parejitas"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.UseVisualStyleBackColor = False
        '
        'imgQR
        '
        Me.imgQR.Location = New System.Drawing.Point(897, 735)
        Me.imgQR.Margin = New System.Windows.Forms.Padding(4)
        Me.imgQR.Name = "imgQR"
        Me.imgQR.Size = New System.Drawing.Size(91, 46)
        Me.imgQR.TabIndex = 46
        Me.imgQR.TabStop = False
        Me.imgQR.Visible = False
        '
        'btn_qr_simple
        '
        Me.btn_qr_simple.BackColor = System.Drawing.Color.White
        Me.btn_qr_simple.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_qr_simple.Image = CType(resources.GetObject("btn_qr_simple.Image"), System.Drawing.Image)
        Me.btn_qr_simple.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_qr_simple.Location = New System.Drawing.Point(1198, 764)
        Me.btn_qr_simple.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_qr_simple.Name = "btn_qr_simple"
        Me.btn_qr_simple.Size = New System.Drawing.Size(187, 50)
        Me.btn_qr_simple.TabIndex = 45
        Me.btn_qr_simple.Text = "QR simple"
        Me.btn_qr_simple.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_qr_simple.UseVisualStyleBackColor = False
        '
        'btn_qr_encrip
        '
        Me.btn_qr_encrip.BackColor = System.Drawing.Color.White
        Me.btn_qr_encrip.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_qr_encrip.Image = CType(resources.GetObject("btn_qr_encrip.Image"), System.Drawing.Image)
        Me.btn_qr_encrip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_qr_encrip.Location = New System.Drawing.Point(995, 764)
        Me.btn_qr_encrip.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_qr_encrip.Name = "btn_qr_encrip"
        Me.btn_qr_encrip.Size = New System.Drawing.Size(191, 50)
        Me.btn_qr_encrip.TabIndex = 44
        Me.btn_qr_encrip.Text = "Cod. QR"
        Me.btn_qr_encrip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_qr_encrip.UseVisualStyleBackColor = False
        '
        'btn_reportes
        '
        Me.btn_reportes.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn_reportes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_reportes.Image = CType(resources.GetObject("btn_reportes.Image"), System.Drawing.Image)
        Me.btn_reportes.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_reportes.Location = New System.Drawing.Point(1401, 767)
        Me.btn_reportes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btn_reportes.Name = "btn_reportes"
        Me.btn_reportes.Size = New System.Drawing.Size(135, 47)
        Me.btn_reportes.TabIndex = 15
        Me.btn_reportes.Text = "Envios             QR-EXCEL"
        Me.btn_reportes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_reportes.UseVisualStyleBackColor = False
        '
        'venderterminaciones
        '
        Me.venderterminaciones.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.venderterminaciones.Image = CType(resources.GetObject("venderterminaciones.Image"), System.Drawing.Image)
        Me.venderterminaciones.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.venderterminaciones.Location = New System.Drawing.Point(1547, 729)
        Me.venderterminaciones.Margin = New System.Windows.Forms.Padding(4)
        Me.venderterminaciones.Name = "venderterminaciones"
        Me.venderterminaciones.Size = New System.Drawing.Size(117, 47)
        Me.venderterminaciones.TabIndex = 43
        Me.venderterminaciones.Text = "Vender Terminacion"
        Me.venderterminaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.venderterminaciones.UseVisualStyleBackColor = False
        '
        'venderrangos
        '
        Me.venderrangos.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.venderrangos.Image = CType(resources.GetObject("venderrangos.Image"), System.Drawing.Image)
        Me.venderrangos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.venderrangos.Location = New System.Drawing.Point(1547, 684)
        Me.venderrangos.Margin = New System.Windows.Forms.Padding(4)
        Me.venderrangos.Name = "venderrangos"
        Me.venderrangos.Size = New System.Drawing.Size(117, 47)
        Me.venderrangos.TabIndex = 42
        Me.venderrangos.Text = "Vender " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rangos"
        Me.venderrangos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.venderrangos.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(1547, 635)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 47)
        Me.Button2.TabIndex = 36
        Me.Button2.Text = "Consulta No" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Ganador"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.Location = New System.Drawing.Point(1547, 587)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(117, 47)
        Me.Button5.TabIndex = 35
        Me.Button5.Text = "Crea Imagen " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ult Tiquete"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.Location = New System.Drawing.Point(1547, 543)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(117, 47)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "Reimprimir Ult Tiquete"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.Location = New System.Drawing.Point(1547, 497)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(117, 47)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "Copiar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tiquete"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(1547, 452)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 47)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Anular " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Apuesta"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'pbx_imagen_papel
        '
        Me.pbx_imagen_papel.Location = New System.Drawing.Point(897, 794)
        Me.pbx_imagen_papel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pbx_imagen_papel.Name = "pbx_imagen_papel"
        Me.pbx_imagen_papel.Size = New System.Drawing.Size(91, 44)
        Me.pbx_imagen_papel.TabIndex = 30
        Me.pbx_imagen_papel.TabStop = False
        Me.pbx_imagen_papel.Visible = False
        '
        'btnpagareimprimir
        '
        Me.btnpagareimprimir.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btnpagareimprimir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnpagareimprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpagareimprimir.Image = CType(resources.GetObject("btnpagareimprimir.Image"), System.Drawing.Image)
        Me.btnpagareimprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnpagareimprimir.Location = New System.Drawing.Point(1276, 331)
        Me.btnpagareimprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.btnpagareimprimir.Name = "btnpagareimprimir"
        Me.btnpagareimprimir.Size = New System.Drawing.Size(124, 73)
        Me.btnpagareimprimir.TabIndex = 4
        Me.btnpagareimprimir.Text = "(F10)"
        Me.btnpagareimprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnpagareimprimir.UseVisualStyleBackColor = False
        '
        'Venta_Tablet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(1759, 749)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.LblMensajesRestringidos)
        Me.Controls.Add(Me.Lbl_mensajesconsecutivo)
        Me.Controls.Add(Me.btnpagareimagen)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.imgQR)
        Me.Controls.Add(Me.btn_qr_simple)
        Me.Controls.Add(Me.btn_qr_encrip)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btn_reportes)
        Me.Controls.Add(Me.venderterminaciones)
        Me.Controls.Add(Me.venderrangos)
        Me.Controls.Add(Me.Consulta)
        Me.Controls.Add(Me.dvg_ventas_reventados)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pbx_imagen_papel)
        Me.Controls.Add(Me.dgvdatos)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgv_ventas_sorteo)
        Me.Controls.Add(Me.btnpagareimprimir)
        Me.Controls.Add(Me.tecmenos)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.dgv_numeros)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.SystemColors.MenuText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Venta_Tablet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ventas en Linea NumberPos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_numeros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgv_ventas_sorteo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dvg_ventas_reventados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Consulta.ResumeLayout(False)
        Me.Consulta.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.imgQR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_imagen_papel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
