''' <summary>
''' Shows the rank thresholds S to D from RankData after calling its GetData, both as counts and as
''' yen amounts, with dashes for a criterion that is switched off; OK only closes the form.
''' </summary>
Friend Class frmChRankSub
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
	End Sub
	
	Private Sub frmChRankSub_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call RankData.GetData()
        With RankData
            ' Only a Num_Use of exactly 1 shows the counts, and any other value gives dashes;
            ' labels 1 to 5 take NumS to NumD in order.
            If .Num_Use = 1 Then
                _lblNum_1.Text = CStr(.NumS) & " 回以上"
                _lblNum_2.Text = CStr(.NumA) & " 回以上"
                _lblNum_3.Text = CStr(.NumB) & " 回以上"
                _lblNum_4.Text = CStr(.NumC) & " 回以上"
                _lblNum_5.Text = CStr(.NumD) & " 回以上"
            Else
                _lblNum_1.Text = "---------"
                _lblNum_2.Text = "---------"
                _lblNum_3.Text = "---------"
                _lblNum_4.Text = "---------"
                _lblNum_5.Text = "---------"
            End If
            If .Money_Use = 1 Then
                ' "#,0" adds thousands separators and drops decimals, so a MoneyS of 1500000 shows
                ' as "1,500,000 円以上".
                _lblUri_1.Text = Format(.MoneyS, "#,0") & " 円以上"
                _lblUri_2.Text = Format(.MoneyA, "#,0") & " 円以上"
                _lblUri_3.Text = Format(.MoneyB, "#,0") & " 円以上"
                _lblUri_4.Text = Format(.MoneyC, "#,0") & " 円以上"
                _lblUri_5.Text = Format(.MoneyD, "#,0") & " 円以上"
            Else
                ' As with the counts, any Money_Use other than 1 puts dashes in all five amount
                ' labels.
                _lblUri_1.Text = "----------"
                _lblUri_2.Text = "----------"
                _lblUri_3.Text = "----------"
                _lblUri_4.Text = "----------"
                _lblUri_5.Text = "----------"
            End If
        End With

	End Sub
End Class
