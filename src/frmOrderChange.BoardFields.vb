' Declares, as one part of the partial form class, a date-time picker and a set of buttons held in
' public WithEvents fields. Any part of the class can attach handlers to their events through
' Handles clauses, and code holding the form can reach the controls directly. The fields only hold
' references; each stays Nothing until code assigns a control to it, and a Handles binding moves
' to whichever control the field holds at the time.
Partial Friend Class frmOrderChange
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Being Public, this picker can be read or replaced from outside the form, so its value may
    ''' change without any handler in this class running.
    ''' </summary>
    Public WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The suffixes come in runs of four that alternate between counting up (102 to 105) and
    ''' counting down (110 to 107), so declaration order here is not numeric order.
    ''' </summary>
    Public WithEvents _cmdMenu_102 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_103 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_104 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_105 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_110 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_109 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_108 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_107 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_117 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_118 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_119 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_120 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_115 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_114 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_113 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_112 As System.Windows.Forms.Button
    ''' <summary>
    ''' The same up-then-down pattern repeats here, from 82 to 85 and then 90 down to 87.
    ''' </summary>
    Public WithEvents _cmdMenu_82 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_83 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_84 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_85 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_90 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_89 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_88 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_87 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_97 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_98 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_99 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_100 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_95 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_94 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_93 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_92 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_62 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_63 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_64 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_65 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_70 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_69 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_68 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_67 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_77 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_78 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_79 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_80 As System.Windows.Forms.Button
    ''' <summary>
    ''' The list ends with _cmdMenu_75, the only suffix from the 75 to 72 range that is declared
    ''' here.
    ''' </summary>
    Public WithEvents _cmdMenu_75 As System.Windows.Forms.Button
End Class
