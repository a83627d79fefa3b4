<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class paramètres
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OKPORT As System.Windows.Forms.Button
    Friend WithEvents CANCELPORT As System.Windows.Forms.Button
    Friend WithEvents Com1 As System.Windows.Forms.RadioButton
    Friend WithEvents Com2 As System.Windows.Forms.RadioButton
    Friend WithEvents contraste As System.Windows.Forms.TextBox
    Friend WithEvents param1 As System.Windows.Forms.Label
    Friend WithEvents param2 As System.Windows.Forms.Label
    Friend WithEvents checkreverse As System.Windows.Forms.CheckBox
    Friend WithEvents param4 As System.Windows.Forms.Label
    Friend WithEvents backlight As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DELAI As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Com3 As System.Windows.Forms.RadioButton
    Friend WithEvents Com4 As System.Windows.Forms.RadioButton
    Friend WithEvents portrecup As System.Windows.Forms.Label
    Friend WithEvents tempoalt As System.Windows.Forms.TextBox
    Friend WithEvents tempoenc As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tempopass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tempoaffpass As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tempovitdef As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents opt1 As System.Windows.Forms.TextBox
    Friend WithEvents opt2 As System.Windows.Forms.TextBox
    Friend WithEvents opt3 As System.Windows.Forms.TextBox
    Friend WithEvents opt4 As System.Windows.Forms.TextBox
    Friend WithEvents opt5 As System.Windows.Forms.TextBox
    Friend WithEvents opt6 As System.Windows.Forms.TextBox
    Friend WithEvents opt7 As System.Windows.Forms.TextBox
    Friend WithEvents opt8 As System.Windows.Forms.TextBox
    Friend WithEvents opt9 As System.Windows.Forms.TextBox
    Friend WithEvents opt10 As System.Windows.Forms.TextBox
    Friend WithEvents opt11 As System.Windows.Forms.TextBox
    Friend WithEvents opt12 As System.Windows.Forms.TextBox
    Friend WithEvents OKCOM As System.Windows.Forms.Button
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Com1 = New System.Windows.Forms.RadioButton
        Me.Com2 = New System.Windows.Forms.RadioButton
        Me.OKPORT = New System.Windows.Forms.Button
        Me.CANCELPORT = New System.Windows.Forms.Button
        Me.contraste = New System.Windows.Forms.TextBox
        Me.param1 = New System.Windows.Forms.Label
        Me.param2 = New System.Windows.Forms.Label
        Me.checkreverse = New System.Windows.Forms.CheckBox
        Me.param4 = New System.Windows.Forms.Label
        Me.backlight = New System.Windows.Forms.TextBox
        Me.tempoalt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tempoenc = New System.Windows.Forms.TextBox
        Me.DELAI = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.opt12 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.opt11 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.opt10 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.opt9 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.opt8 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.opt7 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.opt6 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.opt5 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.opt4 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.opt3 = New System.Windows.Forms.TextBox
        Me.opt2 = New System.Windows.Forms.TextBox
        Me.opt1 = New System.Windows.Forms.TextBox
        Me.tempovitdef = New System.Windows.Forms.TextBox
        Me.tempoaffpass = New System.Windows.Forms.TextBox
        Me.tempopass = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Com3 = New System.Windows.Forms.RadioButton
        Me.Com4 = New System.Windows.Forms.RadioButton
        Me.portrecup = New System.Windows.Forms.Label
        Me.OKCOM = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Com1
        '
        Me.Com1.Location = New System.Drawing.Point(16, 8)
        Me.Com1.Name = "Com1"
        Me.Com1.TabIndex = 0
        Me.Com1.Text = "COM1"
        '
        'Com2
        '
        Me.Com2.Location = New System.Drawing.Point(16, 40)
        Me.Com2.Name = "Com2"
        Me.Com2.TabIndex = 1
        Me.Com2.Text = "COM2"
        '
        'OKPORT
        '
        Me.OKPORT.Location = New System.Drawing.Point(176, 416)
        Me.OKPORT.Name = "OKPORT"
        Me.OKPORT.Size = New System.Drawing.Size(64, 32)
        Me.OKPORT.TabIndex = 24
        Me.OKPORT.Text = "OK"
        '
        'CANCELPORT
        '
        Me.CANCELPORT.Location = New System.Drawing.Point(280, 416)
        Me.CANCELPORT.Name = "CANCELPORT"
        Me.CANCELPORT.Size = New System.Drawing.Size(64, 32)
        Me.CANCELPORT.TabIndex = 25
        Me.CANCELPORT.Text = "Annuler / Fermer"
        '
        'contraste
        '
        Me.contraste.Location = New System.Drawing.Point(192, 24)
        Me.contraste.MaxLength = 2
        Me.contraste.Name = "contraste"
        Me.contraste.Size = New System.Drawing.Size(48, 20)
        Me.contraste.TabIndex = 4
        Me.contraste.Text = "34"
        '
        'param1
        '
        Me.param1.Location = New System.Drawing.Point(16, 88)
        Me.param1.Name = "param1"
        Me.param1.Size = New System.Drawing.Size(136, 32)
        Me.param1.TabIndex = 50
        Me.param1.Text = "Contraste (24-48)"
        Me.param1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'param2
        '
        Me.param2.Location = New System.Drawing.Point(16, 120)
        Me.param2.Name = "param2"
        Me.param2.Size = New System.Drawing.Size(112, 24)
        Me.param2.TabIndex = 51
        Me.param2.Text = "Luminosité afficheur (1-255)"
        Me.param2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'checkreverse
        '
        Me.checkreverse.Location = New System.Drawing.Point(192, 88)
        Me.checkreverse.Name = "checkreverse"
        Me.checkreverse.Size = New System.Drawing.Size(16, 24)
        Me.checkreverse.TabIndex = 6
        Me.checkreverse.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'param4
        '
        Me.param4.Location = New System.Drawing.Point(16, 96)
        Me.param4.Name = "param4"
        Me.param4.Size = New System.Drawing.Size(104, 23)
        Me.param4.TabIndex = 52
        Me.param4.Text = "Affichage reverse"
        '
        'backlight
        '
        Me.backlight.Location = New System.Drawing.Point(192, 56)
        Me.backlight.MaxLength = 3
        Me.backlight.Name = "backlight"
        Me.backlight.Size = New System.Drawing.Size(48, 20)
        Me.backlight.TabIndex = 5
        Me.backlight.Text = "150"
        '
        'tempoalt
        '
        Me.tempoalt.Location = New System.Drawing.Point(192, 152)
        Me.tempoalt.MaxLength = 3
        Me.tempoalt.Name = "tempoalt"
        Me.tempoalt.Size = New System.Drawing.Size(48, 20)
        Me.tempoalt.TabIndex = 8
        Me.tempoalt.Text = "2"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 24)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Tempo Alternance N° Etage / Publicité (1-999 s)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tempoenc
        '
        Me.tempoenc.Location = New System.Drawing.Point(192, 120)
        Me.tempoenc.MaxLength = 3
        Me.tempoenc.Name = "tempoenc"
        Me.tempoenc.Size = New System.Drawing.Size(48, 20)
        Me.tempoenc.TabIndex = 7
        Me.tempoenc.Text = "2"
        '
        'DELAI
        '
        Me.DELAI.Location = New System.Drawing.Point(8, 120)
        Me.DELAI.Name = "DELAI"
        Me.DELAI.Size = New System.Drawing.Size(128, 24)
        Me.DELAI.TabIndex = 53
        Me.DELAI.Text = "Tempo Enclenchement Publicité (1-999s)"
        Me.DELAI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.opt12)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.opt11)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.opt10)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.opt9)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.opt8)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.opt7)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.opt6)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.opt5)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.opt4)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.opt3)
        Me.GroupBox2.Controls.Add(Me.opt2)
        Me.GroupBox2.Controls.Add(Me.opt1)
        Me.GroupBox2.Controls.Add(Me.tempovitdef)
        Me.GroupBox2.Controls.Add(Me.tempoaffpass)
        Me.GroupBox2.Controls.Add(Me.tempopass)
        Me.GroupBox2.Controls.Add(Me.backlight)
        Me.GroupBox2.Controls.Add(Me.contraste)
        Me.GroupBox2.Controls.Add(Me.checkreverse)
        Me.GroupBox2.Controls.Add(Me.DELAI)
        Me.GroupBox2.Controls.Add(Me.tempoenc)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.tempoalt)
        Me.GroupBox2.Controls.Add(Me.param4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 344)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Réglage Afficheur"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(248, 312)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(176, 24)
        Me.Label17.TabIndex = 69
        Me.Label17.Text = "option12 (0-255)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt12
        '
        Me.opt12.Location = New System.Drawing.Point(440, 312)
        Me.opt12.MaxLength = 3
        Me.opt12.Name = "opt12"
        Me.opt12.Size = New System.Drawing.Size(48, 20)
        Me.opt12.TabIndex = 23
        Me.opt12.Text = "0"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(248, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 24)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "option11 (0-255)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt11
        '
        Me.opt11.Location = New System.Drawing.Point(440, 280)
        Me.opt11.MaxLength = 3
        Me.opt11.Name = "opt11"
        Me.opt11.Size = New System.Drawing.Size(48, 20)
        Me.opt11.TabIndex = 22
        Me.opt11.Text = "0"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(248, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(176, 24)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "option10 (0-255)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt10
        '
        Me.opt10.Location = New System.Drawing.Point(440, 248)
        Me.opt10.MaxLength = 3
        Me.opt10.Name = "opt10"
        Me.opt10.Size = New System.Drawing.Size(48, 20)
        Me.opt10.TabIndex = 21
        Me.opt10.Text = "0"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(248, 216)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(176, 24)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "option9 (0-255)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt9
        '
        Me.opt9.Location = New System.Drawing.Point(440, 216)
        Me.opt9.MaxLength = 3
        Me.opt9.Name = "opt9"
        Me.opt9.Size = New System.Drawing.Size(48, 20)
        Me.opt9.TabIndex = 20
        Me.opt9.Text = "0"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(248, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 24)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "option8 (0-255)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt8
        '
        Me.opt8.Location = New System.Drawing.Point(440, 184)
        Me.opt8.MaxLength = 3
        Me.opt8.Name = "opt8"
        Me.opt8.Size = New System.Drawing.Size(48, 20)
        Me.opt8.TabIndex = 19
        Me.opt8.Text = "0"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(248, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 24)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "option7 (0-255)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt7
        '
        Me.opt7.Location = New System.Drawing.Point(440, 152)
        Me.opt7.MaxLength = 3
        Me.opt7.Name = "opt7"
        Me.opt7.Size = New System.Drawing.Size(48, 20)
        Me.opt7.TabIndex = 18
        Me.opt7.Text = "0"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(248, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 24)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "option6 (0-255)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt6
        '
        Me.opt6.Location = New System.Drawing.Point(440, 120)
        Me.opt6.MaxLength = 3
        Me.opt6.Name = "opt6"
        Me.opt6.Size = New System.Drawing.Size(48, 20)
        Me.opt6.TabIndex = 17
        Me.opt6.Text = "0"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(248, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 24)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "option5 (0-255)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt5
        '
        Me.opt5.Location = New System.Drawing.Point(440, 88)
        Me.opt5.MaxLength = 3
        Me.opt5.Name = "opt5"
        Me.opt5.Size = New System.Drawing.Size(48, 20)
        Me.opt5.TabIndex = 16
        Me.opt5.Text = "0"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(248, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(176, 24)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "option4 (0-255)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt4
        '
        Me.opt4.Location = New System.Drawing.Point(440, 56)
        Me.opt4.MaxLength = 3
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(48, 20)
        Me.opt4.TabIndex = 15
        Me.opt4.Text = "0"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(248, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 24)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "option3 (0-255)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt3
        '
        Me.opt3.Location = New System.Drawing.Point(440, 24)
        Me.opt3.MaxLength = 3
        Me.opt3.Name = "opt3"
        Me.opt3.Size = New System.Drawing.Size(48, 20)
        Me.opt3.TabIndex = 14
        Me.opt3.Text = "0"
        '
        'opt2
        '
        Me.opt2.Location = New System.Drawing.Point(192, 312)
        Me.opt2.MaxLength = 3
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(48, 20)
        Me.opt2.TabIndex = 13
        Me.opt2.Text = "0"
        '
        'opt1
        '
        Me.opt1.Location = New System.Drawing.Point(192, 280)
        Me.opt1.MaxLength = 3
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(48, 20)
        Me.opt1.TabIndex = 12
        Me.opt1.Text = "0"
        '
        'tempovitdef
        '
        Me.tempovitdef.Location = New System.Drawing.Point(192, 248)
        Me.tempovitdef.MaxLength = 3
        Me.tempovitdef.Name = "tempovitdef"
        Me.tempovitdef.Size = New System.Drawing.Size(48, 20)
        Me.tempovitdef.TabIndex = 11
        Me.tempovitdef.Text = "5"
        '
        'tempoaffpass
        '
        Me.tempoaffpass.Location = New System.Drawing.Point(192, 216)
        Me.tempoaffpass.MaxLength = 3
        Me.tempoaffpass.Name = "tempoaffpass"
        Me.tempoaffpass.Size = New System.Drawing.Size(48, 20)
        Me.tempoaffpass.TabIndex = 10
        Me.tempoaffpass.Text = "10"
        '
        'tempopass
        '
        Me.tempopass.Location = New System.Drawing.Point(192, 184)
        Me.tempopass.MaxLength = 3
        Me.tempopass.Name = "tempopass"
        Me.tempopass.Size = New System.Drawing.Size(48, 20)
        Me.tempopass.TabIndex = 9
        Me.tempopass.Text = "25"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 24)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Tempo passage à l'Etage (10-255) 1/100 secondes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 24)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Tempo Affichage Passage à L'Etage (1-20) 1/10 secondes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 24)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Tempo Vitesse Defilement Flèche (1-255) 1/10 secondes"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 24)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "option1 (0-255)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 312)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 24)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "option2 (0-255)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(464, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Visible = False
        '
        'Com3
        '
        Me.Com3.Location = New System.Drawing.Point(128, 8)
        Me.Com3.Name = "Com3"
        Me.Com3.TabIndex = 2
        Me.Com3.Text = "COM3"
        '
        'Com4
        '
        Me.Com4.Location = New System.Drawing.Point(128, 40)
        Me.Com4.Name = "Com4"
        Me.Com4.TabIndex = 3
        Me.Com4.Text = "COM4"
        '
        'portrecup
        '
        Me.portrecup.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.portrecup.Location = New System.Drawing.Point(448, 8)
        Me.portrecup.Name = "portrecup"
        Me.portrecup.Size = New System.Drawing.Size(32, 16)
        Me.portrecup.TabIndex = 18
        Me.portrecup.Visible = False
        '
        'OKCOM
        '
        Me.OKCOM.Location = New System.Drawing.Point(248, 16)
        Me.OKCOM.Name = "OKCOM"
        Me.OKCOM.Size = New System.Drawing.Size(64, 32)
        Me.OKCOM.TabIndex = 52
        Me.OKCOM.Text = "OK"
        '
        'paramètres
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 453)
        Me.ControlBox = False
        Me.Controls.Add(Me.OKCOM)
        Me.Controls.Add(Me.portrecup)
        Me.Controls.Add(Me.Com4)
        Me.Controls.Add(Me.Com3)
        Me.Controls.Add(Me.param2)
        Me.Controls.Add(Me.param1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CANCELPORT)
        Me.Controls.Add(Me.OKPORT)
        Me.Controls.Add(Me.Com2)
        Me.Controls.Add(Me.Com1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "paramètres"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sélection du port et paramètres afficheur"
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
