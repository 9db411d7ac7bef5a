<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_einstellungnen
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
        Me.txt_ewoproxy = New System.Windows.Forms.TextBox()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.txt_ewoport = New System.Windows.Forms.TextBox()
        Me.txt_dbnutzer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_dbpwd = New System.Windows.Forms.TextBox()
        Me.txt_dbip = New System.Windows.Forms.TextBox()
        Me.txt_dbport = New System.Windows.Forms.TextBox()
        Me.kmb_dbart = New System.Windows.Forms.ComboBox()
        Me.txt_dbsid = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_ewourl = New System.Windows.Forms.TextBox()
        Me.txt_ewonutzer = New System.Windows.Forms.TextBox()
        Me.txt_ewopwd = New System.Windows.Forms.TextBox()
        Me.txt_ewomandant = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_ewo_status = New System.Windows.Forms.RichTextBox()
        Me.txt_dbstatus = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btn_fzu = New System.Windows.Forms.Button()
        Me.btn_dbtest = New System.Windows.Forms.Button()
        Me.btn_ewotest = New System.Windows.Forms.Button()
        Me.Bild_Status = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.kmb_strassen = New System.Windows.Forms.ComboBox()
        Me.btn_mandant_test = New System.Windows.Forms.Button()
        Me.btn_test_person = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_pname = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_pvname = New System.Windows.Forms.TextBox()
        Me.Version = New System.Windows.Forms.Label()
        Me.btn_prop = New System.Windows.Forms.Button()
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_ewoproxy
        '
        Me.txt_ewoproxy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewoproxy.Location = New System.Drawing.Point(245, 295)
        Me.txt_ewoproxy.Name = "txt_ewoproxy"
        Me.txt_ewoproxy.Size = New System.Drawing.Size(242, 23)
        Me.txt_ewoproxy.TabIndex = 1
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_status.Location = New System.Drawing.Point(56, 583)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(55, 16)
        Me.lbl_status.TabIndex = 3
        Me.lbl_status.Text = "Status"
        '
        'txt_ewoport
        '
        Me.txt_ewoport.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewoport.Location = New System.Drawing.Point(245, 321)
        Me.txt_ewoport.Name = "txt_ewoport"
        Me.txt_ewoport.Size = New System.Drawing.Size(242, 23)
        Me.txt_ewoport.TabIndex = 4
        '
        'txt_dbnutzer
        '
        Me.txt_dbnutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dbnutzer.Location = New System.Drawing.Point(245, 22)
        Me.txt_dbnutzer.Name = "txt_dbnutzer"
        Me.txt_dbnutzer.Size = New System.Drawing.Size(244, 23)
        Me.txt_dbnutzer.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Datenbank - Nutzer"
        '
        'txt_dbpwd
        '
        Me.txt_dbpwd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dbpwd.Location = New System.Drawing.Point(245, 49)
        Me.txt_dbpwd.Name = "txt_dbpwd"
        Me.txt_dbpwd.Size = New System.Drawing.Size(244, 23)
        Me.txt_dbpwd.TabIndex = 7
        '
        'txt_dbip
        '
        Me.txt_dbip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dbip.Location = New System.Drawing.Point(245, 102)
        Me.txt_dbip.Name = "txt_dbip"
        Me.txt_dbip.Size = New System.Drawing.Size(244, 23)
        Me.txt_dbip.TabIndex = 8
        '
        'txt_dbport
        '
        Me.txt_dbport.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dbport.Location = New System.Drawing.Point(245, 128)
        Me.txt_dbport.Name = "txt_dbport"
        Me.txt_dbport.Size = New System.Drawing.Size(244, 23)
        Me.txt_dbport.TabIndex = 9
        '
        'kmb_dbart
        '
        Me.kmb_dbart.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kmb_dbart.FormattingEnabled = True
        Me.kmb_dbart.Location = New System.Drawing.Point(245, 75)
        Me.kmb_dbart.Name = "kmb_dbart"
        Me.kmb_dbart.Size = New System.Drawing.Size(245, 24)
        Me.kmb_dbart.TabIndex = 10
        '
        'txt_dbsid
        '
        Me.txt_dbsid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dbsid.Location = New System.Drawing.Point(245, 154)
        Me.txt_dbsid.Name = "txt_dbsid"
        Me.txt_dbsid.Size = New System.Drawing.Size(244, 23)
        Me.txt_dbsid.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Datenbank - Kennwort"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Datenbank Typ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Datenbank Server IP"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(56, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Datenbank Port"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(56, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Datenbank / SID"
        '
        'txt_ewourl
        '
        Me.txt_ewourl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewourl.Location = New System.Drawing.Point(245, 347)
        Me.txt_ewourl.Name = "txt_ewourl"
        Me.txt_ewourl.Size = New System.Drawing.Size(437, 23)
        Me.txt_ewourl.TabIndex = 17
        '
        'txt_ewonutzer
        '
        Me.txt_ewonutzer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewonutzer.Location = New System.Drawing.Point(245, 373)
        Me.txt_ewonutzer.Name = "txt_ewonutzer"
        Me.txt_ewonutzer.Size = New System.Drawing.Size(241, 23)
        Me.txt_ewonutzer.TabIndex = 18
        '
        'txt_ewopwd
        '
        Me.txt_ewopwd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewopwd.Location = New System.Drawing.Point(245, 399)
        Me.txt_ewopwd.Name = "txt_ewopwd"
        Me.txt_ewopwd.Size = New System.Drawing.Size(240, 23)
        Me.txt_ewopwd.TabIndex = 19
        '
        'txt_ewomandant
        '
        Me.txt_ewomandant.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewomandant.Location = New System.Drawing.Point(245, 425)
        Me.txt_ewomandant.Name = "txt_ewomandant"
        Me.txt_ewomandant.Size = New System.Drawing.Size(241, 23)
        Me.txt_ewomandant.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 298)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 16)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Proxy Einstellungen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(56, 350)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 16)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Meso URL"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(56, 376)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 16)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "MESO Nutzer"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(56, 428)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 16)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "MESO Mandant"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(56, 402)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 16)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "MESO Kennwort"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(56, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Proxx Port"
        '
        'txt_ewo_status
        '
        Me.txt_ewo_status.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ewo_status.ForeColor = System.Drawing.Color.Blue
        Me.txt_ewo_status.Location = New System.Drawing.Point(245, 574)
        Me.txt_ewo_status.Name = "txt_ewo_status"
        Me.txt_ewo_status.Size = New System.Drawing.Size(437, 91)
        Me.txt_ewo_status.TabIndex = 28
        Me.txt_ewo_status.Text = ""
        '
        'txt_dbstatus
        '
        Me.txt_dbstatus.Enabled = False
        Me.txt_dbstatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dbstatus.ForeColor = System.Drawing.Color.Blue
        Me.txt_dbstatus.Location = New System.Drawing.Point(245, 180)
        Me.txt_dbstatus.Name = "txt_dbstatus"
        Me.txt_dbstatus.Size = New System.Drawing.Size(437, 91)
        Me.txt_dbstatus.TabIndex = 29
        Me.txt_dbstatus.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(56, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Status"
        '
        'btn_fzu
        '
        Me.btn_fzu.BackColor = System.Drawing.Color.LemonChiffon
        Me.btn_fzu.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fzu.ForeColor = System.Drawing.Color.Blue
        Me.btn_fzu.Image = My.Resources.Resources.Close_2_icon_32
        Me.btn_fzu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_fzu.Location = New System.Drawing.Point(564, 7)
        Me.btn_fzu.Name = "btn_fzu"
        Me.btn_fzu.Size = New System.Drawing.Size(130, 45)
        Me.btn_fzu.TabIndex = 33
        Me.btn_fzu.Text = "Beenden"
        Me.btn_fzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fzu.UseVisualStyleBackColor = False
        '
        'btn_dbtest
        '
        Me.btn_dbtest.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_dbtest.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_dbtest.Image = My.Resources.Resources.Misc_Download_Database_icon_32
        Me.btn_dbtest.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_dbtest.Location = New System.Drawing.Point(556, 109)
        Me.btn_dbtest.Name = "btn_dbtest"
        Me.btn_dbtest.Size = New System.Drawing.Size(130, 60)
        Me.btn_dbtest.TabIndex = 27
        Me.btn_dbtest.Text = "Zugriff testen"
        Me.btn_dbtest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_dbtest.UseVisualStyleBackColor = False
        '
        'btn_ewotest
        '
        Me.btn_ewotest.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_ewotest.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ewotest.Image = My.Resources.Resources.Network_Download_icon_32
        Me.btn_ewotest.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_ewotest.Location = New System.Drawing.Point(552, 388)
        Me.btn_ewotest.Name = "btn_ewotest"
        Me.btn_ewotest.Size = New System.Drawing.Size(130, 60)
        Me.btn_ewotest.TabIndex = 0
        Me.btn_ewotest.Text = "Zugriff testen"
        Me.btn_ewotest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_ewotest.UseVisualStyleBackColor = False
        '
        'Bild_Status
        '
        Me.Bild_Status.Image = My.Resources.Resources.Actions_help_about_icon_32
        Me.Bild_Status.Location = New System.Drawing.Point(113, 574)
        Me.Bild_Status.Name = "Bild_Status"
        Me.Bild_Status.Size = New System.Drawing.Size(37, 35)
        Me.Bild_Status.TabIndex = 37
        Me.Bild_Status.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Actions_help_about_icon_32
        Me.PictureBox1.Location = New System.Drawing.Point(117, 179)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 35)
        Me.PictureBox1.TabIndex = 38
        Me.PictureBox1.TabStop = False
        '
        'kmb_strassen
        '
        Me.kmb_strassen.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kmb_strassen.FormattingEnabled = True
        Me.kmb_strassen.Location = New System.Drawing.Point(245, 454)
        Me.kmb_strassen.Name = "kmb_strassen"
        Me.kmb_strassen.Size = New System.Drawing.Size(240, 24)
        Me.kmb_strassen.TabIndex = 39
        '
        'btn_mandant_test
        '
        Me.btn_mandant_test.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_mandant_test.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_mandant_test.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_mandant_test.Location = New System.Drawing.Point(552, 454)
        Me.btn_mandant_test.Name = "btn_mandant_test"
        Me.btn_mandant_test.Size = New System.Drawing.Size(130, 36)
        Me.btn_mandant_test.TabIndex = 40
        Me.btn_mandant_test.Text = "Mandant testen"
        Me.btn_mandant_test.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_mandant_test.UseVisualStyleBackColor = False
        '
        'btn_test_person
        '
        Me.btn_test_person.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_test_person.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_test_person.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_test_person.Location = New System.Drawing.Point(552, 502)
        Me.btn_test_person.Name = "btn_test_person"
        Me.btn_test_person.Size = New System.Drawing.Size(130, 36)
        Me.btn_test_person.TabIndex = 41
        Me.btn_test_person.Text = "Person testen"
        Me.btn_test_person.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_test_person.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(54, 493)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "Name"
        '
        'Txt_pname
        '
        Me.Txt_pname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_pname.Location = New System.Drawing.Point(245, 490)
        Me.Txt_pname.Name = "Txt_pname"
        Me.Txt_pname.Size = New System.Drawing.Size(241, 23)
        Me.Txt_pname.TabIndex = 42
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(54, 522)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Vorname"
        '
        'txt_pvname
        '
        Me.txt_pvname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pvname.Location = New System.Drawing.Point(245, 519)
        Me.txt_pvname.Name = "txt_pvname"
        Me.txt_pvname.Size = New System.Drawing.Size(241, 23)
        Me.txt_pvname.TabIndex = 44
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(2, 7)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 16)
        Me.Version.TabIndex = 46
        Me.Version.Text = "Version"
        '
        'btn_prop
        '
        Me.btn_prop.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_prop.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btn_prop.Location = New System.Drawing.Point(57, 615)
        Me.btn_prop.Name = "btn_prop"
        Me.btn_prop.Size = New System.Drawing.Size(130, 34)
        Me.btn_prop.TabIndex = 47
        Me.btn_prop.Text = "Property"
        Me.btn_prop.UseVisualStyleBackColor = False
        '
        'frm_einstellungnen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumAquamarine
        Me.ClientSize = New System.Drawing.Size(742, 677)
        Me.Controls.Add(Me.btn_prop)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txt_pvname)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Txt_pname)
        Me.Controls.Add(Me.btn_test_person)
        Me.Controls.Add(Me.btn_mandant_test)
        Me.Controls.Add(Me.kmb_strassen)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Bild_Status)
        Me.Controls.Add(Me.btn_fzu)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_dbstatus)
        Me.Controls.Add(Me.txt_ewo_status)
        Me.Controls.Add(Me.btn_dbtest)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_ewomandant)
        Me.Controls.Add(Me.txt_ewopwd)
        Me.Controls.Add(Me.txt_ewonutzer)
        Me.Controls.Add(Me.txt_ewourl)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_dbsid)
        Me.Controls.Add(Me.kmb_dbart)
        Me.Controls.Add(Me.txt_dbport)
        Me.Controls.Add(Me.txt_dbip)
        Me.Controls.Add(Me.txt_dbpwd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_dbnutzer)
        Me.Controls.Add(Me.txt_ewoport)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.txt_ewoproxy)
        Me.Controls.Add(Me.btn_ewotest)
        Me.Name = "frm_einstellungnen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen testen"
        CType(Me.Bild_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_ewotest As System.Windows.Forms.Button
    Friend WithEvents txt_ewoproxy As System.Windows.Forms.TextBox
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents txt_ewoport As System.Windows.Forms.TextBox
    Friend WithEvents txt_dbnutzer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_dbpwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_dbip As System.Windows.Forms.TextBox
    Friend WithEvents txt_dbport As System.Windows.Forms.TextBox
    Friend WithEvents kmb_dbart As System.Windows.Forms.ComboBox
    Friend WithEvents txt_dbsid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_ewourl As System.Windows.Forms.TextBox
    Friend WithEvents txt_ewonutzer As System.Windows.Forms.TextBox
    Friend WithEvents txt_ewopwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_ewomandant As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_dbtest As System.Windows.Forms.Button
    Friend WithEvents txt_ewo_status As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_dbstatus As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn_fzu As System.Windows.Forms.Button
    Friend WithEvents Bild_Status As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents kmb_strassen As System.Windows.Forms.ComboBox
    Friend WithEvents btn_mandant_test As System.Windows.Forms.Button
    Friend WithEvents btn_test_person As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_pname As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_pvname As System.Windows.Forms.TextBox
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents btn_prop As System.Windows.Forms.Button
End Class
