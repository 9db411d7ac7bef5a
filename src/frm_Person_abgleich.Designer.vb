<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Person_abgleich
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grid_wwplus = New System.Windows.Forms.DataGridView()
        Me.GridMeso = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_status = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Bild_Status = New System.Windows.Forms.PictureBox()
        Me.btn_uebernahme = New System.Windows.Forms.Button()
        Me.btn_suche = New System.Windows.Forms.Button()
        Me.btn_fzu = New System.Windows.Forms.Button()
        Me.Version = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_grund = New System.Windows.Forms.TextBox()
        Me.txt_akte = New System.Windows.Forms.TextBox()
        Me.txt_nutzer = New System.Windows.Forms.TextBox()
        CType(Me.grid_wwplus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMeso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).BeginInit()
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_wwplus.DefaultCellStyle = DataGridViewCellStyle4
        Me.grid_wwplus.Location = New System.Drawing.Point(24, 66)
        Me.grid_wwplus.Name = "grid_wwplus"
        Me.grid_wwplus.ReadOnly = True
        Me.grid_wwplus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_wwplus.Size = New System.Drawing.Size(930, 193)
        Me.grid_wwplus.TabIndex = 0
        '
        'GridMeso
        '
        Me.GridMeso.AllowUserToAddRows = False
        Me.GridMeso.AllowUserToDeleteRows = False
        Me.GridMeso.AllowUserToOrderColumns = True
        Me.GridMeso.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMeso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridMeso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMeso.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridMeso.GridColor = System.Drawing.SystemColors.ControlLight
        Me.GridMeso.Location = New System.Drawing.Point(24, 415)
        Me.GridMeso.Name = "GridMeso"
        Me.GridMeso.ReadOnly = True
        Me.GridMeso.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMeso.Size = New System.Drawing.Size(930, 223)
        Me.GridMeso.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(24, 36)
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
        Me.Label2.Location = New System.Drawing.Point(24, 377)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(289, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Daten vom Einwohnermeldeamt"
        '
        'txt_status
        '
        Me.txt_status.Enabled = False
        Me.txt_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status.ForeColor = System.Drawing.Color.Blue
        Me.txt_status.Location = New System.Drawing.Point(125, 276)
        Me.txt_status.Name = "txt_status"
        Me.txt_status.Size = New System.Drawing.Size(829, 26)
        Me.txt_status.TabIndex = 32
        Me.txt_status.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(67, 279)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 16)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Status"
        '
        'Bild_Status
        '
        Me.Bild_Status.Image = My.Resources.Resources.Actions_help_about_icon_32
        Me.Bild_Status.Location = New System.Drawing.Point(24, 267)
        Me.Bild_Status.Name = "Bild_Status"
        Me.Bild_Status.Size = New System.Drawing.Size(37, 35)
        Me.Bild_Status.TabIndex = 33
        Me.Bild_Status.TabStop = False
        '
        'btn_uebernahme
        '
        Me.btn_uebernahme.BackColor = System.Drawing.Color.Aquamarine
        Me.btn_uebernahme.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_uebernahme.Image = My.Resources.Resources.edit_file_icon_32
        Me.btn_uebernahme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_uebernahme.Location = New System.Drawing.Point(722, 649)
        Me.btn_uebernahme.Name = "btn_uebernahme"
        Me.btn_uebernahme.Size = New System.Drawing.Size(234, 45)
        Me.btn_uebernahme.TabIndex = 23
        Me.btn_uebernahme.Text = "Daten übernehmen"
        Me.btn_uebernahme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_uebernahme.UseVisualStyleBackColor = False
        '
        'btn_suche
        '
        Me.btn_suche.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btn_suche.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_suche.ForeColor = System.Drawing.Color.Blue
        Me.btn_suche.Image = My.Resources.Resources.reports_icon_32
        Me.btn_suche.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_suche.Location = New System.Drawing.Point(337, 364)
        Me.btn_suche.Name = "btn_suche"
        Me.btn_suche.Size = New System.Drawing.Size(226, 45)
        Me.btn_suche.TabIndex = 22
        Me.btn_suche.Text = "Daten abrufen"
        Me.btn_suche.UseVisualStyleBackColor = False
        '
        'btn_fzu
        '
        Me.btn_fzu.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_fzu.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fzu.ForeColor = System.Drawing.Color.Blue
        Me.btn_fzu.Image = My.Resources.Resources.Close_2_icon_32
        Me.btn_fzu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_fzu.Location = New System.Drawing.Point(815, 12)
        Me.btn_fzu.Name = "btn_fzu"
        Me.btn_fzu.Size = New System.Drawing.Size(139, 45)
        Me.btn_fzu.TabIndex = 18
        Me.btn_fzu.Text = "Beenden"
        Me.btn_fzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fzu.UseVisualStyleBackColor = False
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(12, 9)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 16)
        Me.Version.TabIndex = 34
        Me.Version.Text = "Version"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(576, 325)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "Abfragegrund"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(283, 325)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Aktenzeichen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(67, 325)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 16)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Nutzer"
        '
        'txt_grund
        '
        Me.txt_grund.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_grund.Location = New System.Drawing.Point(678, 322)
        Me.txt_grund.Name = "txt_grund"
        Me.txt_grund.Size = New System.Drawing.Size(276, 23)
        Me.txt_grund.TabIndex = 63
        '
        'txt_akte
        '
        Me.txt_akte.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_akte.Location = New System.Drawing.Point(385, 322)
        Me.txt_akte.Name = "txt_akte"
        Me.txt_akte.Size = New System.Drawing.Size(178, 23)
        Me.txt_akte.TabIndex = 62
        '
        'txt_nutzer
        '
        Me.txt_nutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nutzer.Location = New System.Drawing.Point(125, 322)
        Me.txt_nutzer.Name = "txt_nutzer"
        Me.txt_nutzer.Size = New System.Drawing.Size(151, 23)
        Me.txt_nutzer.TabIndex = 61
        '
        'frm_Person_abgleich
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(986, 696)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_grund)
        Me.Controls.Add(Me.txt_akte)
        Me.Controls.Add(Me.txt_nutzer)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Bild_Status)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_uebernahme)
        Me.Controls.Add(Me.btn_suche)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridMeso)
        Me.Controls.Add(Me.btn_fzu)
        Me.Controls.Add(Me.grid_wwplus)
        Me.Name = "frm_Person_abgleich"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personen Abgleich"
        CType(Me.grid_wwplus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMeso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grid_wwplus As System.Windows.Forms.DataGridView
    Friend WithEvents btn_fzu As System.Windows.Forms.Button
    Friend WithEvents GridMeso As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_suche As System.Windows.Forms.Button
    Friend WithEvents btn_uebernahme As System.Windows.Forms.Button
    Friend WithEvents txt_status As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Bild_Status As System.Windows.Forms.PictureBox
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_grund As System.Windows.Forms.TextBox
    Friend WithEvents txt_akte As System.Windows.Forms.TextBox
    Friend WithEvents txt_nutzer As System.Windows.Forms.TextBox
End Class
