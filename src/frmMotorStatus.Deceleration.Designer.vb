Partial Class frmMotorStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents EnableERCU As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents DecelTypeComboX As System.Windows.Forms.ComboBox
    Friend WithEvents DecelTypeComboY As System.Windows.Forms.ComboBox
    Friend WithEvents DecelTypeComboZ As System.Windows.Forms.ComboBox
    Friend WithEvents DecelTypeComboU As System.Windows.Forms.ComboBox
    Friend WithEvents Line2 As System.Windows.Forms.Button
    Friend WithEvents Line3 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents EnableSDU As System.Windows.Forms.CheckBox
    Friend WithEvents EnableSDZ As System.Windows.Forms.CheckBox
    Friend WithEvents EnableSDY As System.Windows.Forms.CheckBox
    Friend WithEvents EnableSDX As System.Windows.Forms.CheckBox
    Friend WithEvents LatchSDU As System.Windows.Forms.CheckBox
    Friend WithEvents LatchSDZ As System.Windows.Forms.CheckBox
    Friend WithEvents LatchSDY As System.Windows.Forms.CheckBox
    Friend WithEvents LatchSDX As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents SSPDMU As System.Windows.Forms.TextBox
    Friend WithEvents SSPDMZ As System.Windows.Forms.TextBox
    Friend WithEvents SSPDMY As System.Windows.Forms.TextBox
    Friend WithEvents SSPDMX As System.Windows.Forms.TextBox
    Friend WithEvents btnSoftLimitSet As System.Windows.Forms.Button
    Friend WithEvents lblSoftLimit As System.Windows.Forms.Label
    Friend WithEvents btnSoftLimitStatus As System.Windows.Forms.Button
    Friend WithEvents lblSoftLimitEnable As System.Windows.Forms.Label
    Friend WithEvents cbTBD As System.Windows.Forms.ComboBox
    Friend WithEvents lblTBD As System.Windows.Forms.Label
    Friend WithEvents Line4 As System.Windows.Forms.Button
    Friend WithEvents SFLu As System.Windows.Forms.CheckBox
    Friend WithEvents SFLz As System.Windows.Forms.CheckBox
    Friend WithEvents SFLy As System.Windows.Forms.CheckBox
    Friend WithEvents SFLx As System.Windows.Forms.CheckBox
End Class
