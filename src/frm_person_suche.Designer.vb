<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_person_suche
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_vname = New System.Windows.Forms.TextBox()
        Me.txt_nname = New System.Windows.Forms.TextBox()
        Me.txt_gebdat = New System.Windows.Forms.TextBox()
        Me.txt_ort = New System.Windows.Forms.TextBox()
        Me.txt_strasse = New System.Windows.Forms.TextBox()
        Me.txt_hsnr = New System.Windows.Forms.TextBox()
        Me.txt_nutzer = New System.Windows.Forms.TextBox()
        Me.txt_akte = New System.Windows.Forms.TextBox()
        Me.txt_grund = New System.Windows.Forms.TextBox()
        Me.txt_ewonr = New System.Windows.Forms.TextBox()
        Me.btn_fzu = New System.Windows.Forms.Button()
        Me.btn_suchen = New System.Windows.Forms.Button()
        Me.btn_ewo = New System.Windows.Forms.Button()
        Me.grid1 = New System.Windows.Forms.DataGridView()
        Me.Grid_Adresse = New System.Windows.Forms.DataGridView()
        Me.txt_status = New System.Windows.Forms.RichTextBox()
        CType(Me.grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Adresse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Vorname"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(335, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(589, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Geb.-Datum"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(62, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Ort"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(321, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Strasse"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(632, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "HsNr"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(21, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 16)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Nutzer"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(194, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Aktenzeichen"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(452, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Abfragegrund"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "EWO-Nr"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(62, 652)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Status"
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(12, 9)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 16)
        Me.Version.TabIndex = 11
        Me.Version.Text = "Version"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(21, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 18)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Daten vom EWO"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(21, 432)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 18)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Adressen der Person"
        '
        'txt_vname
        '
        Me.txt_vname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vname.Location = New System.Drawing.Point(112, 66)
        Me.txt_vname.Name = "txt_vname"
        Me.txt_vname.Size = New System.Drawing.Size(178, 23)
        Me.txt_vname.TabIndex = 14
        '
        'txt_nname
        '
        Me.txt_nname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nname.Location = New System.Drawing.Point(385, 66)
        Me.txt_nname.Name = "txt_nname"
        Me.txt_nname.Size = New System.Drawing.Size(178, 23)
        Me.txt_nname.TabIndex = 15
        '
        'txt_gebdat
        '
        Me.txt_gebdat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gebdat.Location = New System.Drawing.Point(682, 66)
        Me.txt_gebdat.MaxLength = 10
        Me.txt_gebdat.Name = "txt_gebdat"
        Me.txt_gebdat.Size = New System.Drawing.Size(117, 23)
        Me.txt_gebdat.TabIndex = 16
        '
        'txt_ort
        '
        Me.txt_ort.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ort.Location = New System.Drawing.Point(112, 98)
        Me.txt_ort.Name = "txt_ort"
        Me.txt_ort.Size = New System.Drawing.Size(178, 23)
        Me.txt_ort.TabIndex = 17
        '
        'txt_strasse
        '
        Me.txt_strasse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_strasse.Location = New System.Drawing.Point(385, 98)
        Me.txt_strasse.Name = "txt_strasse"
        Me.txt_strasse.Size = New System.Drawing.Size(178, 23)
        Me.txt_strasse.TabIndex = 18
        '
        'txt_hsnr
        '
        Me.txt_hsnr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_hsnr.Location = New System.Drawing.Point(682, 98)
        Me.txt_hsnr.Name = "txt_hsnr"
        Me.txt_hsnr.Size = New System.Drawing.Size(117, 23)
        Me.txt_hsnr.TabIndex = 19
        '
        'txt_nutzer
        '
        Me.txt_nutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nutzer.Location = New System.Drawing.Point(74, 133)
        Me.txt_nutzer.Name = "txt_nutzer"
        Me.txt_nutzer.Size = New System.Drawing.Size(98, 23)
        Me.txt_nutzer.TabIndex = 20
        '
        'txt_akte
        '
        Me.txt_akte.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_akte.Location = New System.Drawing.Point(296, 133)
        Me.txt_akte.Name = "txt_akte"
        Me.txt_akte.Size = New System.Drawing.Size(144, 23)
        Me.txt_akte.TabIndex = 21
        '
        'txt_grund
        '
        Me.txt_grund.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_grund.Location = New System.Drawing.Point(554, 133)
        Me.txt_grund.Name = "txt_grund"
        Me.txt_grund.Size = New System.Drawing.Size(258, 23)
        Me.txt_grund.TabIndex = 22
        '
        'txt_ewonr
        '
        Me.txt_ewonr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewonr.Location = New System.Drawing.Point(112, 168)
        Me.txt_ewonr.Name = "txt_ewonr"
        Me.txt_ewonr.Size = New System.Drawing.Size(258, 23)
        Me.txt_ewonr.TabIndex = 23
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
        Me.btn_fzu.TabIndex = 24
        Me.btn_fzu.Text = "Beenden"
        Me.btn_fzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fzu.UseVisualStyleBackColor = False
        '
        'btn_suchen
        '
        Me.btn_suchen.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_suchen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_suchen.ForeColor = System.Drawing.Color.Blue
        Me.btn_suchen.Image = My.Resources.Resources.search_icon_32
        Me.btn_suchen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_suchen.Location = New System.Drawing.Point(836, 76)
        Me.btn_suchen.Name = "btn_suchen"
        Me.btn_suchen.Size = New System.Drawing.Size(130, 45)
        Me.btn_suchen.TabIndex = 25
        Me.btn_suchen.Text = "Suchen  "
        Me.btn_suchen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_suchen.UseVisualStyleBackColor = False
        '
        'btn_ewo
        '
        Me.btn_ewo.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_ewo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ewo.ForeColor = System.Drawing.Color.Blue
        Me.btn_ewo.Image = My.Resources.Resources.search_icon_32
        Me.btn_ewo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ewo.Location = New System.Drawing.Point(786, 158)
        Me.btn_ewo.Name = "btn_ewo"
        Me.btn_ewo.Size = New System.Drawing.Size(180, 45)
        Me.btn_ewo.TabIndex = 26
        Me.btn_ewo.Text = "EWO-Nr suchen  "
        Me.btn_ewo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ewo.UseVisualStyleBackColor = False
        '
        'grid1
        '
        Me.grid1.AllowUserToAddRows = False
        Me.grid1.AllowUserToDeleteRows = False
        Me.grid1.BackgroundColor = System.Drawing.Color.White
        Me.grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid1.Location = New System.Drawing.Point(23, 230)
        Me.grid1.MultiSelect = False
        Me.grid1.Name = "grid1"
        Me.grid1.ReadOnly = True
        Me.grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid1.Size = New System.Drawing.Size(943, 196)
        Me.grid1.TabIndex = 27
        '
        'Grid_Adresse
        '
        Me.Grid_Adresse.AllowUserToAddRows = False
        Me.Grid_Adresse.AllowUserToDeleteRows = False
        Me.Grid_Adresse.BackgroundColor = System.Drawing.Color.White
        Me.Grid_Adresse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_Adresse.Location = New System.Drawing.Point(24, 457)
        Me.Grid_Adresse.MultiSelect = False
        Me.Grid_Adresse.Name = "Grid_Adresse"
        Me.Grid_Adresse.ReadOnly = True
        Me.Grid_Adresse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid_Adresse.Size = New System.Drawing.Size(943, 180)
        Me.Grid_Adresse.TabIndex = 28
        '
        'txt_status
        '
        Me.txt_status.Enabled = False
        Me.txt_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status.ForeColor = System.Drawing.Color.Blue
        Me.txt_status.Location = New System.Drawing.Point(112, 649)
        Me.txt_status.Name = "txt_status"
        Me.txt_status.Size = New System.Drawing.Size(855, 26)
        Me.txt_status.TabIndex = 29
        Me.txt_status.Text = ""
        '
        'frm_person_suche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(986, 685)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.Grid_Adresse)
        Me.Controls.Add(Me.grid1)
        Me.Controls.Add(Me.btn_ewo)
        Me.Controls.Add(Me.btn_suchen)
        Me.Controls.Add(Me.btn_fzu)
        Me.Controls.Add(Me.txt_ewonr)
        Me.Controls.Add(Me.txt_grund)
        Me.Controls.Add(Me.txt_akte)
        Me.Controls.Add(Me.txt_nutzer)
        Me.Controls.Add(Me.txt_hsnr)
        Me.Controls.Add(Me.txt_strasse)
        Me.Controls.Add(Me.txt_ort)
        Me.Controls.Add(Me.txt_gebdat)
        Me.Controls.Add(Me.txt_nname)
        Me.Controls.Add(Me.txt_vname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frm_person_suche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personensuche für neue Akte"
        CType(Me.grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Adresse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_vname As System.Windows.Forms.TextBox
    Friend WithEvents txt_nname As System.Windows.Forms.TextBox
    Friend WithEvents txt_gebdat As System.Windows.Forms.TextBox
    Friend WithEvents txt_ort As System.Windows.Forms.TextBox
    Friend WithEvents txt_strasse As System.Windows.Forms.TextBox
    Friend WithEvents txt_hsnr As System.Windows.Forms.TextBox
    Friend WithEvents txt_nutzer As System.Windows.Forms.TextBox
    Friend WithEvents txt_akte As System.Windows.Forms.TextBox
    Friend WithEvents txt_grund As System.Windows.Forms.TextBox
    Friend WithEvents txt_ewonr As System.Windows.Forms.TextBox
    Friend WithEvents btn_fzu As System.Windows.Forms.Button
    Friend WithEvents btn_suchen As System.Windows.Forms.Button
    Friend WithEvents btn_ewo As System.Windows.Forms.Button
    Friend WithEvents grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid_Adresse As System.Windows.Forms.DataGridView
    Friend WithEvents txt_status As System.Windows.Forms.RichTextBox
End Class
