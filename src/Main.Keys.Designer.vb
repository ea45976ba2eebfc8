Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents DisplayBox As System.Windows.Forms.Panel
    Friend WithEvents CopyAnswer As System.Windows.Forms.Label
    Friend WithEvents TextAnswer As System.Windows.Forms.Label
    Friend WithEvents TT As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents ButtonE As System.Windows.Forms.Button
    Friend WithEvents ButtonS2 As System.Windows.Forms.Button
    Friend WithEvents ButtonS1 As System.Windows.Forms.Button
    Friend WithEvents Buttonkr As System.Windows.Forms.Button
    Friend WithEvents Buttonkl As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents IfKuo As System.Windows.Forms.Label
    Friend WithEvents Tip As System.Windows.Forms.ToolTip
    Friend WithEvents AutoHideTimer As System.Windows.Forms.Timer
    Friend WithEvents AutoHideControler As System.Windows.Forms.Timer
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Tray As System.Windows.Forms.NotifyIcon
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents KeyBoxMemory As System.Windows.Forms.GroupBox
End Class
