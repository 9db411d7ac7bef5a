<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Person_zuordnen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grid_wwplus = New System.Windows.Forms.DataGridView()
        Me.GridMeso = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_gebdat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_nname = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_vname = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_ort = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_hsnr = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_strasse = New System.Windows.Forms.TextBox()
        Me.txt_status = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_ewonr = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bild_status = New System.Windows.Forms.PictureBox()
        Me.btn_ewo_weg = New System.Windows.Forms.Button()
        Me.btn_leer = New System.Windows.Forms.Button()
        Me.btn_ewo = New System.Windows.Forms.Button()
        Me.btn_daten_suchen = New System.Windows.Forms.Button()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.btn_fzu = New System.Windows.Forms.Button()
        Me.btn_leer_ang = New System.Windows.Forms.Button()
        Me.Version = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_grund = New System.Windows.Forms.TextBox()
        Me.txt_akte = New System.Windows.Forms.TextBox()
        Me.txt_nutzer = New System.Windows.Forms.TextBox()
        CType(Me.grid_wwplus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMeso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grid_wwplus
        '
        Me.grid_wwplus.AllowUserToAddRows = False
        Me.grid_wwplus.AllowUserToDeleteRows = False
        Me.grid_wwplus.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_wwplus.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grid_wwplus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_wwplus.DefaultCellStyle = DataGridViewCellStyle2
        Me.grid_wwplus.Location = New System.Drawing.Point(23, 190)
        Me.grid_wwplus.MultiSelect = False
        Me.grid_wwplus.Name = "grid_wwplus"
        Me.grid_wwplus.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_wwplus.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grid_wwplus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_wwplus.Size = New System.Drawing.Size(943, 196)
        Me.grid_wwplus.TabIndex = 0
        '
        'GridMeso
        '
        Me.GridMeso.AllowUserToAddRows = False
        Me.GridMeso.AllowUserToDeleteRows = False
        Me.GridMeso.AllowUserToOrderColumns = True
        Me.GridMeso.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMeso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridMeso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMeso.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridMeso.GridColor = System.Drawing.SystemColors.ControlLight
        Me.GridMeso.Location = New System.Drawing.Point(24, 478)
        Me.GridMeso.MultiSelect = False
        Me.GridMeso.Name = "GridMeso"
        Me.GridMeso.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMeso.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridMeso.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMeso.Size = New System.Drawing.Size(943, 156)
        Me.GridMeso.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(21, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 18)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Daten aus WGPLUS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(21, 447)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Daten vom EWO"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(589, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Geb.-Datum"
        '
        'txt_gebdat
        '
        Me.txt_gebdat.CausesValidation = False
        Me.txt_gebdat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gebdat.Location = New System.Drawing.Point(682, 66)
        Me.txt_gebdat.MaxLength = 10
        Me.txt_gebdat.Name = "txt_gebdat"
        Me.txt_gebdat.Size = New System.Drawing.Size(117, 23)
        Me.txt_gebdat.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(335, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 16)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Name"
        '
        'txt_nname
        '
        Me.txt_nname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nname.Location = New System.Drawing.Point(385, 66)
        Me.txt_nname.Name = "txt_nname"
        Me.txt_nname.Size = New System.Drawing.Size(178, 23)
        Me.txt_nname.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Vorname"
        '
        'txt_vname
        '
        Me.txt_vname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vname.Location = New System.Drawing.Point(112, 66)
        Me.txt_vname.Name = "txt_vname"
        Me.txt_vname.Size = New System.Drawing.Size(178, 23)
        Me.txt_vname.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(62, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Ort"
        '
        'txt_ort
        '
        Me.txt_ort.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ort.Location = New System.Drawing.Point(112, 98)
        Me.txt_ort.Name = "txt_ort"
        Me.txt_ort.Size = New System.Drawing.Size(178, 23)
        Me.txt_ort.TabIndex = 35
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(632, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 16)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "HsNr"
        '
        'txt_hsnr
        '
        Me.txt_hsnr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_hsnr.Location = New System.Drawing.Point(682, 98)
        Me.txt_hsnr.Name = "txt_hsnr"
        Me.txt_hsnr.Size = New System.Drawing.Size(117, 23)
        Me.txt_hsnr.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(321, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 16)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Strasse"
        '
        'txt_strasse
        '
        Me.txt_strasse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_strasse.Location = New System.Drawing.Point(385, 98)
        Me.txt_strasse.Name = "txt_strasse"
        Me.txt_strasse.Size = New System.Drawing.Size(178, 23)
        Me.txt_strasse.TabIndex = 31
        '
        'txt_status
        '
        Me.txt_status.Enabled = False
        Me.txt_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status.ForeColor = System.Drawing.Color.Blue
        Me.txt_status.Location = New System.Drawing.Point(112, 649)
        Me.txt_status.Name = "txt_status"
        Me.txt_status.Size = New System.Drawing.Size(855, 26)
        Me.txt_status.TabIndex = 38
        Me.txt_status.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(62, 652)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 16)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Status"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(452, 447)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "EWO-Nr"
        '
        'txt_ewonr
        '
        Me.txt_ewonr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewonr.Location = New System.Drawing.Point(554, 444)
        Me.txt_ewonr.Name = "txt_ewonr"
        Me.txt_ewonr.Size = New System.Drawing.Size(258, 23)
        Me.txt_ewonr.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Teal
        Me.Label11.Location = New System.Drawing.Point(109, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(433, 13)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Eingabe ohne Metazeichen und bei Oracle Groß-/Kleinschreibung beachten"
        '
        'bild_status
        '
        Me.bild_status.Image = My.Resources.Resources.Actions_help_about_icon_32
        Me.bild_status.Location = New System.Drawing.Point(24, 640)
        Me.bild_status.Name = "bild_status"
        Me.bild_status.Size = New System.Drawing.Size(37, 37)
        Me.bild_status.TabIndex = 45
        Me.bild_status.TabStop = False
        '
        'btn_ewo_weg
        '
        Me.btn_ewo_weg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btn_ewo_weg.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_ewo_weg.ForeColor = System.Drawing.Color.Red
        Me.btn_ewo_weg.Image = My.Resources.Resources.delete_32
        Me.btn_ewo_weg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ewo_weg.Location = New System.Drawing.Point(230, 139)
        Me.btn_ewo_weg.Name = "btn_ewo_weg"
        Me.btn_ewo_weg.Size = New System.Drawing.Size(210, 45)
        Me.btn_ewo_weg.TabIndex = 43
        Me.btn_ewo_weg.Text = "EWO-Nr löschen  "
        Me.btn_ewo_weg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ewo_weg.UseVisualStyleBackColor = False
        '
        'btn_leer
        '
        Me.btn_leer.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_leer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_leer.ForeColor = System.Drawing.Color.Blue
        Me.btn_leer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_leer.Location = New System.Drawing.Point(561, 139)
        Me.btn_leer.Name = "btn_leer"
        Me.btn_leer.Size = New System.Drawing.Size(109, 43)
        Me.btn_leer.TabIndex = 42
        Me.btn_leer.Text = "alle Felder  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " leeren  "
        Me.btn_leer.UseVisualStyleBackColor = False
        '
        'btn_ewo
        '
        Me.btn_ewo.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_ewo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ewo.ForeColor = System.Drawing.Color.Blue
        Me.btn_ewo.Image = My.Resources.Resources.search_icon_32
        Me.btn_ewo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ewo.Location = New System.Drawing.Point(836, 422)
        Me.btn_ewo.Name = "btn_ewo"
        Me.btn_ewo.Size = New System.Drawing.Size(130, 45)
        Me.btn_ewo.TabIndex = 41
        Me.btn_ewo.Text = "Suchen  "
        Me.btn_ewo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ewo.UseVisualStyleBackColor = False
        '
        'btn_daten_suchen
        '
        Me.btn_daten_suchen.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_daten_suchen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_daten_suchen.ForeColor = System.Drawing.Color.Blue
        Me.btn_daten_suchen.Image = My.Resources.Resources.search_icon_32
        Me.btn_daten_suchen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_daten_suchen.Location = New System.Drawing.Point(836, 76)
        Me.btn_daten_suchen.Name = "btn_daten_suchen"
        Me.btn_daten_suchen.Size = New System.Drawing.Size(130, 45)
        Me.btn_daten_suchen.TabIndex = 30
        Me.btn_daten_suchen.Text = "Suchen  "
        Me.btn_daten_suchen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_daten_suchen.UseVisualStyleBackColor = False
        '
        'btn_update
        '
        Me.btn_update.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btn_update.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_update.ForeColor = System.Drawing.Color.Blue
        Me.btn_update.Image = My.Resources.Resources.edit_file_icon_32
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(230, 428)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(210, 45)
        Me.btn_update.TabIndex = 22
        Me.btn_update.Text = "EWO-Nr eintragen  "
        Me.btn_update.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_update.UseVisualStyleBackColor = False
        '
        'btn_fzu
        '
        Me.btn_fzu.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_fzu.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fzu.ForeColor = System.Drawing.Color.Blue
        Me.btn_fzu.Image = My.Resources.Resources.Close_2_icon_32
        Me.btn_fzu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_fzu.Location = New System.Drawing.Point(836, 12)
        Me.btn_fzu.Name = "btn_fzu"
        Me.btn_fzu.Size = New System.Drawing.Size(130, 45)
        Me.btn_fzu.TabIndex = 18
        Me.btn_fzu.Text = "Beenden"
        Me.btn_fzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fzu.UseVisualStyleBackColor = False
        '
        'btn_leer_ang
        '
        Me.btn_leer_ang.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_leer_ang.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_leer_ang.ForeColor = System.Drawing.Color.Blue
        Me.btn_leer_ang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_leer_ang.Location = New System.Drawing.Point(682, 139)
        Me.btn_leer_ang.Name = "btn_leer_ang"
        Me.btn_leer_ang.Size = New System.Drawing.Size(121, 43)
        Me.btn_leer_ang.TabIndex = 46
        Me.btn_leer_ang.Text = "Geb.-Datum und Vorname leeren"
        Me.btn_leer_ang.UseVisualStyleBackColor = False
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(12, 9)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 16)
        Me.Version.TabIndex = 47
        Me.Version.Text = "Version"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(452, 404)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "Abfragegrund"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(194, 404)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "Aktenzeichen"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(21, 404)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 16)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "Nutzer"
        '
        'txt_grund
        '
        Me.txt_grund.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_grund.Location = New System.Drawing.Point(554, 401)
        Me.txt_grund.Name = "txt_grund"
        Me.txt_grund.Size = New System.Drawing.Size(258, 23)
        Me.txt_grund.TabIndex = 75
        '
        'txt_akte
        '
        Me.txt_akte.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_akte.Location = New System.Drawing.Point(296, 401)
        Me.txt_akte.Name = "txt_akte"
        Me.txt_akte.Size = New System.Drawing.Size(144, 23)
        Me.txt_akte.TabIndex = 74
        '
        'txt_nutzer
        '
        Me.txt_nutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nutzer.Location = New System.Drawing.Point(74, 401)
        Me.txt_nutzer.Name = "txt_nutzer"
        Me.txt_nutzer.Size = New System.Drawing.Size(98, 23)
        Me.txt_nutzer.TabIndex = 73
        '
        'frm_Person_zuordnen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(986, 685)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_grund)
        Me.Controls.Add(Me.txt_akte)
        Me.Controls.Add(Me.txt_nutzer)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.btn_leer_ang)
        Me.Controls.Add(Me.bild_status)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btn_ewo_weg)
        Me.Controls.Add(Me.btn_leer)
        Me.Controls.Add(Me.btn_ewo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_ewonr)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_ort)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_hsnr)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_strasse)
        Me.Controls.Add(Me.btn_daten_suchen)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_gebdat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_nname)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_vname)
        Me.Controls.Add(Me.btn_update)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridMeso)
        Me.Controls.Add(Me.btn_fzu)
        Me.Controls.Add(Me.grid_wwplus)
        Me.Name = "frm_Person_zuordnen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personen suchen und EWO-Nr eintragen"
        CType(Me.grid_wwplus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMeso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grid_wwplus As System.Windows.Forms.DataGridView
    Friend WithEvents btn_fzu As System.Windows.Forms.Button
    Friend WithEvents GridMeso As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_gebdat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_nname As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_vname As System.Windows.Forms.TextBox
    Friend WithEvents btn_daten_suchen As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_ort As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_hsnr As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_strasse As System.Windows.Forms.TextBox
    Friend WithEvents txt_status As System.Windows.Forms.RichTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_ewonr As System.Windows.Forms.TextBox
    Friend WithEvents btn_ewo As System.Windows.Forms.Button
    Friend WithEvents btn_leer As System.Windows.Forms.Button
    Friend WithEvents btn_ewo_weg As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents bild_status As System.Windows.Forms.PictureBox
    Friend WithEvents btn_leer_ang As System.Windows.Forms.Button
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_grund As System.Windows.Forms.TextBox
    Friend WithEvents txt_akte As System.Windows.Forms.TextBox
    Friend WithEvents txt_nutzer As System.Windows.Forms.TextBox
End Class
