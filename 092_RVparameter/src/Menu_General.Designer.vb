Imports System.Drawing.Drawing2D
Partial Class Menu_General
    Inherits System.Windows.Forms.Form


    Friend WithEvents Etage As System.Windows.Forms.Label
    Friend WithEvents editsave As System.Windows.Forms.Button
    Friend WithEvents editbutondesactivate As System.Windows.Forms.Button
    Friend WithEvents editpencil1 As System.Windows.Forms.Button
    Friend WithEvents editpencil2 As System.Windows.Forms.Button
    Friend WithEvents editfilling1 As System.Windows.Forms.Button
    Friend WithEvents editfilling2 As System.Windows.Forms.Button
    Friend WithEvents editerase1 As System.Windows.Forms.Button
    Friend WithEvents editblack1 As System.Windows.Forms.Button
    Friend WithEvents editwhite1 As System.Windows.Forms.Button
    Friend WithEvents editfullrectangle1 As System.Windows.Forms.Button
    Friend WithEvents editemptyrectangle1 As System.Windows.Forms.Button
    Friend WithEvents editline1 As System.Windows.Forms.Button
    Friend WithEvents editemptycircle1 As System.Windows.Forms.Button
    Friend WithEvents editfullcircle1 As System.Windows.Forms.Button
    Friend WithEvents editline2 As System.Windows.Forms.Button
    Friend WithEvents editwhite2 As System.Windows.Forms.Button
    Friend WithEvents editblack2 As System.Windows.Forms.Button
    Friend WithEvents editemptyrectangle2 As System.Windows.Forms.Button
    Friend WithEvents editfullrectangle2 As System.Windows.Forms.Button
    Friend WithEvents editemptycircle2 As System.Windows.Forms.Button
    Friend WithEvents editfullcircle2 As System.Windows.Forms.Button
    Friend WithEvents chemindossier As System.Windows.Forms.Label
    Friend WithEvents port As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ascensup As System.Windows.Forms.Button
    Friend WithEvents ascensdown As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents annuler As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents MSComm1 As AxMSCommLib.AxMSComm
    Friend WithEvents uploadbuton As System.Windows.Forms.Button
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Public WithEvents ImagePrincipale As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Texte As System.Windows.Forms.TextBox
    Friend WithEvents envoitext As System.Windows.Forms.Button
    Friend WithEvents Textebox1 As System.Windows.Forms.Label
    Friend WithEvents downloadbutontot As System.Windows.Forms.Button
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents echange As System.Windows.Forms.Button
    Friend WithEvents imageinit As System.Windows.Forms.TextBox
    Friend WithEvents avecimage As System.Windows.Forms.Button
    Friend WithEvents imagedest As System.Windows.Forms.TextBox
    Friend WithEvents TypeInit As System.Windows.Forms.TextBox
    Friend WithEvents TypeDest As System.Windows.Forms.TextBox
    Friend WithEvents Bibliothèque As System.Windows.Forms.Button
    Friend WithEvents deuxtiers As System.Windows.Forms.Label
    Friend WithEvents image2tierscheck As System.Windows.Forms.CheckBox
    Friend WithEvents importimage As System.Windows.Forms.Button
    Friend WithEvents policebutton As System.Windows.Forms.Button
  
End Class
