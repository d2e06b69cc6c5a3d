''' <summary>
''' Works out how many hits a weapon needs to build 100 TP, and the reverse: how much Store TP a
''' chosen hit count needs. Go_Click takes the delay from one weapon, or from two with dual wield
''' cuts, and applies a strap cut. It then picks a delay tier, turns it into TP per hit, and reports
''' the hits. Go2_Click runs the same tier formula on one delay and counts Store TP up until the
''' hits pass 100 TP. Both handlers share the class fields, so each click overwrites what the other
''' left there, and the toggle buttons decide which inputs Go_Click reads.
''' </summary>
Public Class TPcalc
    Dim TP As Double
    Dim Hits As Double
    Dim Delay As Integer
    Dim StoreTP As Integer
    Dim calc As Double
    Dim mult As Double
    Dim div As Integer
    Dim Subt As Integer
    ''' <summary>
    ''' Percent cut to the combined delay of both hands, e.g. trait level 2 with Koga checked gives
    ''' 15 + 5 = 20.
    ''' </summary>
    Dim RedDelay As Double
    Dim dual As Integer
    Dim dualc As Integer
    Dim haste As Integer
    Dim hand1 As Integer
    Dim hand2 As Integer
    Dim caseh As String

    Private Sub Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Go.Click
        If Store.Enabled Then
            ' Text that is not a number, such as the prompt, counts as 0.
            StoreTP = Val(Store.Text)
        Else
            StoreTP = 0
        End If
        If DualText.Visible Then
            Select Case TraitLevel.Text
                Case Is = "0"
                    RedDelay = 0
                Case Is = "1"
                    RedDelay = 10
                Case Is = "2"
                    RedDelay = 15
                Case Is = "3"
                    RedDelay = 25
                Case Is = "4"
                    RedDelay = 30
                ' Any other text only shows the message, and nothing is worked out.
                Case Else
                    MsgBox("Enter Dual Weild Level")
                    Exit Sub
            End Select
            If Sarashi.Checked = True Then
                RedDelay += 1
            End If
            If Chain.Checked = True Then
                RedDelay += 5
            End If
            If Koga.Checked = True Then
                RedDelay += 5
            End If
            If Suppa.Checked = True Then
                RedDelay += 5
            End If
        End If
        If DualText.Enabled = True And IsNumeric(WeaponDelay.Text) And IsNumeric(DualText.Text) Then
            hand1 = WeaponDelay.Text
            hand2 = DualText.Text
            ' Example: 240 + 240 = 480, and RedDelay 10 takes 48 off to give 432; Delay is an
            ' Integer, so a fractional result is rounded when stored.
            Delay = hand1 + hand2
            If RedDelay > 0 Then
                Delay -= (Delay / 100) * RedDelay
            End If
        ElseIf IsNumeric(WeaponDelay.Text) Then
            Delay = WeaponDelay.Text
        Else
            MsgBox("No Weapon Delay Entered")
            Exit Sub
        End If
        If Strap.Checked = True Then
            ' The strap cut comes after the dual wield cut, e.g. 432 loses 12.96 and is stored as
            ' 419.
            Delay -= (Delay / 100) * 3
        End If
        ' Each tier's calc equals the previous tier's value at its top bound (450 gives 11.5, 480
        ' gives 13, 530 gives 14.5), so TP has no jumps between tiers; below 180 the tier term is
        ' negative.
        If Delay <= 180 Then
            calc = 5.0
            mult = 1.5
            div = 180
            Subt = 180
        ElseIf Delay > 180 And Delay <= 450 Then
            calc = 5.0
            mult = 6.5
            div = 270
            Subt = 180
        ElseIf Delay > 450 And Delay <= 480 Then
            calc = 11.5
            mult = 1.5
            div = 30
            Subt = 450
        ElseIf Delay > 480 And Delay <= 530 Then
            calc = 13.0
            mult = 1.5
            div = 50
            Subt = 480
        ElseIf Delay > 530 Then
            calc = 14.5
            mult = 3.5
            div = 470
            Subt = 530
        End If

        ' Truncates to one decimal: delay 240 gives 5 + 60 * 6.5 / 270 = 6.444, stored as 6.4.
        TP = Int((calc + ((Delay - Subt) * mult / div)) * 10) / 10
        ' Store TP adds StoreTP percent: 10 makes 6.4 into 7.04.
        TP += (TP / 100) * StoreTP
        Hits = 100 / TP
        ' Rounds up, as fewer hits fall short of 100 TP: 100 / 6.4 = 15.6 reports 16 hits.
        Hits = Math.Ceiling(Hits)
        If DualText.Enabled Then
            ' With dual wield the hit count is halved for rounds, e.g. 16 hits shows 8.
            Output.Text = Hits & " Hits to 100 TP or " & Hits / 2 & " Attack Rounds"
        Else
            Output.Text = Hits & " Hits to 100 TP"
        End If

    End Sub


    Private Sub Storebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Storebutton.Click
        If Store.Enabled = True Then
            Store.Enabled = False
            Store.Visible = False
            ' Go_Click reads the Store box only while it is enabled, so hiding it also drops the
            ' bonus.
            StoreTP = 0
        Else
            Store.Enabled = True
            Store.Visible = True
        End If
    End Sub

    Private Sub DualW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DualW.Click
        ' DualText's Enabled and Visible are switched together, because Go_Click tests Visible for
        ' the trait cut and Enabled for the second delay.
        If DualText.Enabled = True Then
            DualText.Enabled = False
            TraitLevel.Enabled = False
            DualText.Visible = False
            TraitLevel.Visible = False
            Sarashi.Visible = False
            Koga.Visible = False
            Suppa.Visible = False
            Chain.Visible = False
        Else
            DualText.Enabled = True
            TraitLevel.Enabled = True
            DualText.Visible = True
            TraitLevel.Visible = True
            Sarashi.Visible = True
            Koga.Visible = True
            Suppa.Visible = True
            Chain.Visible = True
        End If
    End Sub

    Dim TP2 As Double
    Dim TP3 As Double

    Private Sub Go2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Go2.Click

        ' With 0 hits or fewer, the loop further down would never reach 100 TP.
        If Not IsNumeric(HitsNo.Text) Or Not IsNumeric(Delay2.Text) Or Val(HitsNo.Text) <= 0 Then
            MsgBox("Enter Desired Number of Hits and Weapon Delay")
            Exit Sub
        End If
        ' These fields are shared with Go_Click, and this handler overwrites Hits, Delay and the
        ' tier values.
        Hits = HitsNo.Text
        Delay = Delay2.Text
        ' StoreTP serves as the counter the loop raises from 0.
        StoreTP = 0

        If Delay <= 180 Then
            calc = 5.0
            mult = 1.5
            div = 180
            Subt = 180
        ElseIf Delay > 180 And Delay <= 450 Then
            calc = 5.0
            mult = 6.5
            div = 270
            Subt = 180
        ElseIf Delay > 450 And Delay <= 480 Then
            calc = 11.5
            mult = 1.5
            div = 30
            Subt = 450
        ElseIf Delay > 480 And Delay <= 530 Then
            calc = 13.0
            mult = 1.5
            div = 50
            Subt = 480
        ElseIf Delay > 530 Then
            calc = 14.5
            mult = 3.5
            div = 470
            Subt = 530
        End If

        ' Uses the same formula as Go_Click, without the strap, dual wield or Store TP.
        TP2 = Int((calc + ((Delay - Subt) * mult / div)) * 10) / 10
        If TP2 * Hits < 100 Then
            Do
                TP3 = TP2 * Hits
                ' Tries StoreTP + 1 percent on each pass: 6.4 TP times 15 hits is 96, and the loop
                ' first passes 100 at 5 percent (100.8), leaving StoreTP at 5.
                TP3 = TP3 + (TP3 / 100) * (1 + StoreTP)
                StoreTP += 1
            Loop Until TP3 > 100
        End If
        ' Shows 0 when the base TP times the hits already reaches 100.
        Out2.Text = StoreTP & " Store TP needed"

    End Sub

End Class
