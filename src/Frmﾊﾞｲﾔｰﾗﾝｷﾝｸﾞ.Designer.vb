<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.dgvMAIN = New System.Windows.Forms.DataGridView()
        Me.dgvTotal = New System.Windows.Forms.DataGridView()
        Me.TANTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.URKEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.U_HI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.U_SORI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SO_HI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIITRU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SI_HI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Z_UKEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Z_HI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ROSU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.R_HI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OFFR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SORI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KAITEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SYOUKAR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DKINR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOSU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZAIKO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZAIKOA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SKOSU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1014, 101)
        Me.CntHP.TabIndex = 1
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 614)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1014, 99)
        Me.CntFP.TabIndex = 2
        Me.CntFP.TabStop = False
        '
        'dgvMAIN
        '
        Me.dgvMAIN.AllowUserToAddRows = False
        Me.dgvMAIN.AllowUserToDeleteRows = False
        Me.dgvMAIN.AllowUserToResizeColumns = False
        Me.dgvMAIN.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvMAIN.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMAIN.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.CornflowerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMAIN.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMAIN.ColumnHeadersHeight = 20
        Me.dgvMAIN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvMAIN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TANTO, Me.TNM, Me.URKEI, Me.U_HI, Me.U_SORI, Me.SO_HI, Me.SIITRU, Me.SI_HI, Me.Z_UKEI, Me.Z_HI, Me.ROSU, Me.R_HI, Me.OFFR, Me.SORI, Me.KAITEN, Me.SYOUKAR, Me.DKINR, Me.KOSU, Me.ZAIKO, Me.ZAIKOA, Me.SKOSU, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column6, Me.DataGridViewTextBoxColumn22})
        Me.dgvMAIN.Location = New System.Drawing.Point(0, 136)
        Me.dgvMAIN.Name = "dgvMAIN"
        Me.dgvMAIN.ReadOnly = True
        Me.dgvMAIN.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvMAIN.RowHeadersVisible = False
        Me.dgvMAIN.RowHeadersWidth = 20
        Me.dgvMAIN.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvMAIN.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMAIN.RowTemplate.Height = 21
        Me.dgvMAIN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvMAIN.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMAIN.Size = New System.Drawing.Size(1012, 480)
        Me.dgvMAIN.TabIndex = 3
        '
        'dgvTotal
        '
        Me.dgvTotal.AllowUserToAddRows = False
        Me.dgvTotal.AllowUserToDeleteRows = False
        Me.dgvTotal.AllowUserToResizeColumns = False
        Me.dgvTotal.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.dgvTotal.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTotal.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.CornflowerBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvTotal.ColumnHeadersHeight = 20
        Me.dgvTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvTotal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn19, Me.Column7, Me.DataGridViewTextBoxColumn14, Me.Column9, Me.DataGridViewTextBoxColumn20, Me.Column11, Me.DataGridViewTextBoxColumn8, Me.Column10, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.Column5, Me.Column8})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTotal.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvTotal.Location = New System.Drawing.Point(0, 92)
        Me.dgvTotal.MultiSelect = False
        Me.dgvTotal.Name = "dgvTotal"
        Me.dgvTotal.ReadOnly = True
        Me.dgvTotal.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvTotal.RowHeadersVisible = False
        Me.dgvTotal.RowHeadersWidth = 20
        Me.dgvTotal.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvTotal.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvTotal.RowTemplate.Height = 21
        Me.dgvTotal.RowTemplate.ReadOnly = True
        Me.dgvTotal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvTotal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTotal.Size = New System.Drawing.Size(1012, 44)
        Me.dgvTotal.TabIndex = 4
        Me.dgvTotal.TabStop = False
        '
        'TANTO
        '
        Me.TANTO.DataPropertyName = "TANTO"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TANTO.DefaultCellStyle = DataGridViewCellStyle8
        Me.TANTO.HeaderText = "バイヤー"
        Me.TANTO.Name = "TANTO"
        Me.TANTO.ReadOnly = True
        Me.TANTO.Width = 85
        '
        'TNM
        '
        Me.TNM.DataPropertyName = "TNM"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TNM.DefaultCellStyle = DataGridViewCellStyle9
        Me.TNM.HeaderText = "担当名称"
        Me.TNM.Name = "TNM"
        Me.TNM.ReadOnly = True
        Me.TNM.Width = 190
        '
        'URKEI
        '
        Me.URKEI.DataPropertyName = "U_URKEI"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "#,##0"
        Me.URKEI.DefaultCellStyle = DataGridViewCellStyle10
        Me.URKEI.HeaderText = "実売高"
        Me.URKEI.Name = "URKEI"
        Me.URKEI.ReadOnly = True
        Me.URKEI.Width = 70
        '
        'U_HI
        '
        Me.U_HI.DataPropertyName = "U_HI"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#0.0"
        Me.U_HI.DefaultCellStyle = DataGridViewCellStyle11
        Me.U_HI.HeaderText = "構成比"
        Me.U_HI.Name = "U_HI"
        Me.U_HI.ReadOnly = True
        Me.U_HI.Width = 40
        '
        'U_SORI
        '
        Me.U_SORI.DataPropertyName = "U_SORI"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "#,##0"
        Me.U_SORI.DefaultCellStyle = DataGridViewCellStyle12
        Me.U_SORI.HeaderText = "粗利高"
        Me.U_SORI.Name = "U_SORI"
        Me.U_SORI.ReadOnly = True
        Me.U_SORI.Width = 70
        '
        'SO_HI
        '
        Me.SO_HI.DataPropertyName = "SO_HI"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "#0.0"
        Me.SO_HI.DefaultCellStyle = DataGridViewCellStyle13
        Me.SO_HI.HeaderText = "構成比"
        Me.SO_HI.Name = "SO_HI"
        Me.SO_HI.ReadOnly = True
        Me.SO_HI.Width = 40
        '
        'SIITRU
        '
        Me.SIITRU.DataPropertyName = "S_UKEI"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "#,##0"
        Me.SIITRU.DefaultCellStyle = DataGridViewCellStyle14
        Me.SIITRU.HeaderText = "仕入高"
        Me.SIITRU.Name = "SIITRU"
        Me.SIITRU.ReadOnly = True
        Me.SIITRU.Width = 70
        '
        'SI_HI
        '
        Me.SI_HI.DataPropertyName = "SI_HI"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "#0.0"
        Me.SI_HI.DefaultCellStyle = DataGridViewCellStyle15
        Me.SI_HI.HeaderText = "構成比"
        Me.SI_HI.Name = "SI_HI"
        Me.SI_HI.ReadOnly = True
        Me.SI_HI.Width = 40
        '
        'Z_UKEI
        '
        Me.Z_UKEI.DataPropertyName = "Z_UKEI"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "#,##0"
        Me.Z_UKEI.DefaultCellStyle = DataGridViewCellStyle16
        Me.Z_UKEI.HeaderText = "在庫高"
        Me.Z_UKEI.Name = "Z_UKEI"
        Me.Z_UKEI.ReadOnly = True
        Me.Z_UKEI.Width = 70
        '
        'Z_HI
        '
        Me.Z_HI.DataPropertyName = "Z_HI"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "#0.0"
        Me.Z_HI.DefaultCellStyle = DataGridViewCellStyle17
        Me.Z_HI.HeaderText = "構成比"
        Me.Z_HI.Name = "Z_HI"
        Me.Z_HI.ReadOnly = True
        Me.Z_HI.Width = 40
        '
        'ROSU
        '
        Me.ROSU.DataPropertyName = "U_OFF"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "#,##0"
        Me.ROSU.DefaultCellStyle = DataGridViewCellStyle18
        Me.ROSU.HeaderText = "ロス高"
        Me.ROSU.Name = "ROSU"
        Me.ROSU.ReadOnly = True
        Me.ROSU.Width = 60
        '
        'R_HI
        '
        Me.R_HI.DataPropertyName = "R_HI"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "#0.0"
        Me.R_HI.DefaultCellStyle = DataGridViewCellStyle19
        Me.R_HI.HeaderText = "構成比"
        Me.R_HI.Name = "R_HI"
        Me.R_HI.ReadOnly = True
        Me.R_HI.Width = 40
        '
        'OFFR
        '
        Me.OFFR.DataPropertyName = "U_OFFR"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "#0.0"
        Me.OFFR.DefaultCellStyle = DataGridViewCellStyle20
        Me.OFFR.HeaderText = "オフ率"
        Me.OFFR.Name = "OFFR"
        Me.OFFR.ReadOnly = True
        Me.OFFR.Width = 45
        '
        'SORI
        '
        Me.SORI.DataPropertyName = "U_SORIR"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "#0.0"
        Me.SORI.DefaultCellStyle = DataGridViewCellStyle21
        Me.SORI.HeaderText = "粗利率"
        Me.SORI.Name = "SORI"
        Me.SORI.ReadOnly = True
        Me.SORI.Width = 40
        '
        'KAITEN
        '
        Me.KAITEN.DataPropertyName = "KAITEN"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "#0.0"
        Me.KAITEN.DefaultCellStyle = DataGridViewCellStyle22
        Me.KAITEN.HeaderText = "在庫回"
        Me.KAITEN.Name = "KAITEN"
        Me.KAITEN.ReadOnly = True
        Me.KAITEN.Width = 50
        '
        'SYOUKAR
        '
        Me.SYOUKAR.DataPropertyName = "SYOUKA"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "#0.0"
        Me.SYOUKAR.DefaultCellStyle = DataGridViewCellStyle23
        Me.SYOUKAR.HeaderText = "消化率"
        Me.SYOUKAR.Name = "SYOUKAR"
        Me.SYOUKAR.ReadOnly = True
        Me.SYOUKAR.Width = 40
        '
        'DKINR
        '
        Me.DKINR.DataPropertyName = "GEDAIR"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "#0.0"
        Me.DKINR.DefaultCellStyle = DataGridViewCellStyle24
        Me.DKINR.HeaderText = "下代率"
        Me.DKINR.Name = "DKINR"
        Me.DKINR.ReadOnly = True
        Me.DKINR.Visible = False
        Me.DKINR.Width = 50
        '
        'KOSU
        '
        Me.KOSU.DataPropertyName = "U_KOSU"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "#,##0"
        Me.KOSU.DefaultCellStyle = DataGridViewCellStyle25
        Me.KOSU.HeaderText = "売数"
        Me.KOSU.Name = "KOSU"
        Me.KOSU.ReadOnly = True
        Me.KOSU.Visible = False
        Me.KOSU.Width = 60
        '
        'ZAIKO
        '
        Me.ZAIKO.DataPropertyName = "Z_KOSU"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "#,##0"
        Me.ZAIKO.DefaultCellStyle = DataGridViewCellStyle26
        Me.ZAIKO.HeaderText = "在庫数"
        Me.ZAIKO.Name = "ZAIKO"
        Me.ZAIKO.ReadOnly = True
        Me.ZAIKO.Visible = False
        Me.ZAIKO.Width = 60
        '
        'ZAIKOA
        '
        Me.ZAIKOA.DataPropertyName = "Z_DKEI"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "#,##0"
        Me.ZAIKOA.DefaultCellStyle = DataGridViewCellStyle27
        Me.ZAIKOA.HeaderText = "在庫高"
        Me.ZAIKOA.Name = "ZAIKOA"
        Me.ZAIKOA.ReadOnly = True
        Me.ZAIKOA.Visible = False
        Me.ZAIKOA.Width = 70
        '
        'SKOSU
        '
        Me.SKOSU.DataPropertyName = "S_KOSU"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "#,##0"
        Me.SKOSU.DefaultCellStyle = DataGridViewCellStyle28
        Me.SKOSU.HeaderText = "仕入数"
        Me.SKOSU.Name = "SKOSU"
        Me.SKOSU.ReadOnly = True
        Me.SKOSU.Visible = False
        Me.SKOSU.Width = 60
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "U_UKEI"
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "U_DKEI"
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "U_NEBIK"
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Z_DKEI"
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "S_DKEI"
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "GROUP"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TNM"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 275
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "U_URKEI"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "#,##0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn4.HeaderText = "実売高"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "U_HI"
        DataGridViewCellStyle31.Format = "#"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn3.HeaderText = " "
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "U_SORI"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "#,##0"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn19.HeaderText = "粗利高"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "SO_HI"
        DataGridViewCellStyle33.Format = "#"
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle33
        Me.Column7.HeaderText = ""
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 40
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "S_UKEI"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "#,##0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn14.HeaderText = "仕入高"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "SI_HI"
        DataGridViewCellStyle35.Format = "#"
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle35
        Me.Column9.HeaderText = " "
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Z_UKEI"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "#,##0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn20.HeaderText = "在庫高"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "Z_HI"
        DataGridViewCellStyle37.Format = "#"
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle37
        Me.Column11.HeaderText = " "
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 40
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "U_OFF"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "#,##0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn8.HeaderText = "ロス高"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "R_HI"
        DataGridViewCellStyle39.Format = "#"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle39
        Me.Column10.HeaderText = " "
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 40
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TANTO"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn1.HeaderText = "担当"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "U_OFFR"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "#0.0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn7.HeaderText = "オフ率"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 45
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "U_SORIR"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "#0.0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn5.HeaderText = "粗利率"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 40
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "KAITEN"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "#0.0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn11.HeaderText = "在庫回"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "SYOUKA"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "#0.0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn6.HeaderText = "消化率"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "U_KOSU"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "#,##0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn9.HeaderText = "売数"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Z_KOSU"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "#,##0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn10.HeaderText = "在庫数"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Z_DKEI"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "#,##0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn12.HeaderText = "在庫高"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "GEDAIR"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "#0.0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn13.HeaderText = "下代率"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "S_KOSU"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "#,##0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn15.HeaderText = "仕入数"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 60
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "U_UKEI"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "U_DKEI"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "U_NEBIK"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Z_DKEI"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "S_DKEI"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "U_HI"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "SO_HI"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "SI_HI"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Z_HI"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "R_HI"
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "GROUP"
        Me.Column8.HeaderText = "Column8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvTotal)
        Me.Controls.Add(Me.dgvMAIN)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SK5104 アイテム別ベスト品番一覧"
        CType(Me.dgvMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CntHP As cntHaedPanel.cntHeadPanel
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents dgvMAIN As System.Windows.Forms.DataGridView
    Friend WithEvents dgvTotal As System.Windows.Forms.DataGridView
    Friend WithEvents TANTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents URKEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents U_HI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents U_SORI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SO_HI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SIITRU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SI_HI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Z_UKEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Z_HI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ROSU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R_HI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OFFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SORI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KAITEN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SYOUKAR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DKINR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOSU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZAIKO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZAIKOA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKOSU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
