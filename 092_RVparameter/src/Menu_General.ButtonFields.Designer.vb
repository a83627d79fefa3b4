Partial Class Menu_General
    Inherits System.Windows.Forms.Form

    Friend WithEvents uploadbutontot As System.Windows.Forms.Button
    Friend WithEvents editerase2 As System.Windows.Forms.Button
    Friend WithEvents tablebutton As System.Windows.Forms.Button
End Class
