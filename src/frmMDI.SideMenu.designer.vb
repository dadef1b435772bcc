Partial Class frmMDI
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLogin As System.Windows.Forms.ToolStripMenuItem

    Public WithEvents picTitle As System.Windows.Forms.Panel
    Public WithEvents _picPanel_5 As System.Windows.Forms.Panel
    Public WithEvents _lblMenu_46 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Public WithEvents _cmdPanel_5 As System.Windows.Forms.Button
    Public WithEvents _lblMenu_10 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_45 As System.Windows.Forms.Label
    Public WithEvents _picPanel_4 As System.Windows.Forms.Panel
    Public WithEvents _cmdPanel_4 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Public WithEvents _lblMenu_22 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_33 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_7 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_8 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_9 As System.Windows.Forms.Label
    Public WithEvents _picPanel_3 As System.Windows.Forms.Panel
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Public WithEvents _cmdPanel_3 As System.Windows.Forms.Button
    Public WithEvents _lblMenu_18 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_17 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_4 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_3 As System.Windows.Forms.Label
    Public WithEvents _picPanel_2 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents _cmdPanel_2 As System.Windows.Forms.Button
    Public WithEvents _lblMenu_19 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_2 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_5 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_6 As System.Windows.Forms.Label
    Public WithEvents _picPanel_1 As System.Windows.Forms.Panel
    Public WithEvents cmdUP As System.Windows.Forms.Button
    Public WithEvents _cmdPanel_1 As System.Windows.Forms.Button
    Friend WithEvents btnMenu16 As System.Windows.Forms.Button
    Friend WithEvents btnMenu15 As System.Windows.Forms.Button
    Friend WithEvents btnMenu14 As System.Windows.Forms.Button
    Friend WithEvents btnMenu13 As System.Windows.Forms.Button
    Friend WithEvents btnMenu12 As System.Windows.Forms.Button
    Friend WithEvents btnMenu11 As System.Windows.Forms.Button
    Public WithEvents cmdDown As System.Windows.Forms.Button
    Public WithEvents _lblMenu_16 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_15 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_14 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_11 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_12 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_13 As System.Windows.Forms.Label
    Public WithEvents _picPanel_0 As System.Windows.Forms.Panel
    Friend WithEvents btnMenu01 As System.Windows.Forms.Button
    Friend WithEvents btnMenu02 As System.Windows.Forms.Button

End Class
