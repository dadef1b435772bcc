Option Strict Off
Option Explicit On
''' <summary>
''' 用紙設定: the label sheet CardDrawDC_DM prints on (PAPER section, millimetres). UP and LEFT are
''' where the first label cell starts, WIDTH and HEIGHT the step from one cell to the next, TATE
''' the rows of labels on a sheet of three columns. UserCheck writes the first values.
''' </summary>
Friend Class frmDMPaper
    Inherits System.Windows.Forms.Form

    Private Sub frmDMPaper_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        udnUp.Value = CDec(GetSetting("Deli_taro", "PAPER", "UP", CStr(23.5)))
        udnLeft.Value = CDec(GetSetting("Deli_taro", "PAPER", "LEFT", CStr(7)))
        udnWidth.Value = CDec(GetSetting("Deli_taro", "PAPER", "WIDTH", CStr(64)))
        udnHeight.Value = CDec(GetSetting("Deli_taro", "PAPER", "HEIGHT", CStr(33.9)))
        udnTate.Value = CDec(GetSetting("Deli_taro", "PAPER", "TATE", CStr(7)))
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        SaveSetting("Deli_taro", "PAPER", "UP", CStr(udnUp.Value))
        SaveSetting("Deli_taro", "PAPER", "LEFT", CStr(udnLeft.Value))
        SaveSetting("Deli_taro", "PAPER", "WIDTH", CStr(udnWidth.Value))
        SaveSetting("Deli_taro", "PAPER", "HEIGHT", CStr(udnHeight.Value))
        SaveSetting("Deli_taro", "PAPER", "TATE", CStr(udnTate.Value))
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
