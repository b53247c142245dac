Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtSCCompRManualMode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RbSCXMicro As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RbSCXMilli As System.Windows.Forms.RadioButton
    Friend WithEvents TxtSCCompXManualMode As System.Windows.Forms.TextBox
    Friend WithEvents RbSCRMicro As System.Windows.Forms.RadioButton
    Friend WithEvents RbSCRMilli As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSCCompManualMode As System.Windows.Forms.Button
    Friend WithEvents GbOCComp As System.Windows.Forms.GroupBox
    Friend WithEvents POCComp As System.Windows.Forms.Panel
    Friend WithEvents TxtOCCompRManualMode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RbOCXMega As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RbOCXKilo As System.Windows.Forms.RadioButton
    Friend WithEvents TxtOCCompXManualMode As System.Windows.Forms.TextBox
    Friend WithEvents RbOCRMega As System.Windows.Forms.RadioButton
    Friend WithEvents RbOCRKilo As System.Windows.Forms.RadioButton
    Friend WithEvents BtnOCCompManualMode As System.Windows.Forms.Button
    Friend WithEvents BtnOCComp_Help_Click_ManualMode As System.Windows.Forms.Button
    Friend WithEvents BtnSCComp_Help_Click_ManualMode As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PSetup As System.Windows.Forms.Panel
    Friend WithEvents PEnterRXManualMode As System.Windows.Forms.Panel
    Friend WithEvents BtnEnterRXCancelManualMode As System.Windows.Forms.Button
    Friend WithEvents BtnEnterRXNextManualMode As System.Windows.Forms.Button
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents LblEnterRXManualMode As System.Windows.Forms.Label
    Friend WithEvents PRXEntries As System.Windows.Forms.Panel
    Friend WithEvents TxtR As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtX As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents RbKiloX As System.Windows.Forms.RadioButton
    Friend WithEvents RbX As System.Windows.Forms.RadioButton
    Friend WithEvents RbMilliX As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents RbKiloR As System.Windows.Forms.RadioButton
    Friend WithEvents RbR As System.Windows.Forms.RadioButton
    Friend WithEvents RbMilliR As System.Windows.Forms.RadioButton
    Friend WithEvents LblEnterRXStatus As System.Windows.Forms.Label
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
