' Fills the lines form from one stored line record: the names of assigned players and goalies, the
' plan and time values on the scroll bars and their captions, the coach settings and three
' goalie-pull numbers. Place first gathers each group of controls from its tab page into arrays.
' It then reads udtTeam(intTeamSelect).udtLine(intDay) when booPro is True, or the team's
' udtFarm.udtLine(intDay) otherwise, and writes the same set of controls in both branches.
' Variable.booLoad is True while the controls are written and is set back to False both on success
' and in the Catch. Any exception stops the fill where it happens and goes to CatchError.
Option Explicit On

Partial Public Class frmLines
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the form's controls from the line record chosen by intTeamSelect, intDay and
    ''' booPro. It takes no parameters and reads those form-level values, so callers must set them
    ''' before calling. Player and goalie slots hold ids into udtPlayer or udtGoaler; zero marks an
    ''' empty slot and shows as blank text. The only writes to the line record are three goalie-pull
    ''' fields, which take the udtLeague value when they are zero.
    ''' </summary>
    Private Sub Place()
        ' The Try covers both the control lookups and the filling. A failed lookup, an index past
        ' the end of an array, or a scroll bar value outside its range all end in the Catch below
        ' instead of reaching the caller. Controls written before the failure keep their new
        ' values, and the rest keep their old ones.
        Try
            ' Each call returns an array of controls looked up on the given tab page by the given
            ' name, and the loops below address its elements by row number. The rows used set the
            ' minimum size. These three forward name arrays are read at rows 1 to 4, so each needs
            ' an element at index 4. Index 0 is never read for them.
            Dim lblForwardC() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardC", "")
            ' lblForwardLW holds column 2 of intNormalTrio, one element per row, like its
            ' neighbours.
            Dim lblForwardLW() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardLW", "")
            Dim lblForwardRW() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardRW", "")
            ' The four scroll bar arrays of a group hold, per row, the Phy, DF and OF plan values
            ' and the time percentage. The label arrays below show the same numbers as captions.
            ' Both arrays of a pair use the same row index, so row n of a bar array and row n of
            ' its caption array describe the same line.
            Dim hscForwardPhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage0, "hscForwardPhy", "")
            Dim hscForwardDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage0, "hscForwardDF", "")
            Dim hscForwardOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage0, "hscForwardOF", "")
            Dim hscForwardTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage0, "hscForwardTimePCT", "")
            ' These caption arrays are written right after the matching bars, in the same Phy, DF,
            ' OF, TimePCT order.
            Dim lblForwardPhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardPhy", "")
            Dim lblForwardDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardDF", "")
            Dim lblForwardOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardOF", "")
            Dim lblForwardTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage0, "lblForwardTimePCT", "")

            ' The defense controls for the same four rows are on TabPage1. lblDefense1 and
            ' lblDefense2 take columns 1 and 2 of intNormalDuo.
            Dim lblDefense1() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefense1", "")
            Dim lblDefense2() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefense2", "")
            ' The defense bars use the same four-value layout as the forward bars on TabPage0,
            ' filled from intNormalDuoPlan and intNormalDuoTime.
            Dim hscDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefensePhy", "")
            Dim hscDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefenseDF", "")
            Dim hscDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefenseOF", "")
            Dim hscDefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage1, "hscDefenseTimePCT", "")
            Dim lblDefensePhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefensePhy", "")
            Dim lblDefenseDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefenseDF", "")
            Dim lblDefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefenseOF", "")
            Dim lblDefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage1, "lblDefenseTimePCT", "")

            ' TabPage2 carries two sets, each read at rows 1 and 2. lblPPC, lblPPLW and lblPPRW
            ' take columns 1, 2 and 3 of intPPTrio. The lookups on this page use distinct names,
            ' so the two sets never share a control.
            Dim lblPPC() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPC", "")
            Dim lblPPLW() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPLW", "")
            Dim lblPPRW() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPRW", "")
            ' The bars of the first TabPage2 set are fed from intPPTrioPlan and intPPTrioTime.
            Dim hscPPPhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPPhy", "")
            Dim hscPPDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDF", "")
            Dim hscPPOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPOF", "")
            Dim hscPPTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPTimePCT", "")
            Dim lblPPPhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPPhy", "")
            Dim lblPPDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDF", "")
            Dim lblPPOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPOF", "")
            Dim lblPPTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPTimePCT", "")

            ' The second set on TabPage2 has the same shape as the first, with a Defense infix in
            ' its names, and is fed from intPPDuo and its plan and time arrays.
            Dim lblPPDefense1() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefense1", "")
            Dim lblPPDefense2() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefense2", "")
            ' intPPDuoPlan columns 1 to 3 and intPPDuoTime go to these four bars for each row.
            Dim hscPPDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefensePhy", "")
            Dim hscPPDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseDF", "")
            Dim hscPPDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseOF", "")
            Dim hscPPDefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage2, "hscPPDefenseTimePCT", "")
            Dim lblPPDefensePhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefensePhy", "")
            Dim lblPPDefenseDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefenseDF", "")
            Dim lblPPDefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefenseOF", "")
            Dim lblPPDefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage2, "lblPPDefenseTimePCT", "")

            ' TabPage3 has only two forward name arrays, lbl44F1 and lbl44F2, matching the two
            ' int44Trio columns read below. It still has three plan scroll bars, like every other
            ' group.
            Dim lbl44F1() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44F1", "")
            Dim lbl44F2() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44F2", "")
            ' The trio bars on TabPage3 are fed from int44TrioPlan and int44TrioTime at rows 1 and
            ' 2.
            Dim hsc44Phy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44Phy", "")
            Dim hsc44DF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44DF", "")
            Dim hsc44OF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44OF", "")
            Dim hsc44TimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44TimePCT", "")
            Dim lbl44Phy() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44Phy", "")
            Dim lbl44DF() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44DF", "")
            Dim lbl44OF() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44OF", "")
            Dim lbl44TimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44TimePCT", "")

            ' The 44 defense arrays are filled from int44Duo and its plan and time arrays at rows
            ' 1 and 2.
            Dim lbl44Defense1() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44Defense1", "")
            Dim lbl44Defense2() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44Defense2", "")
            ' These bars take int44DuoPlan columns 1 to 3 and int44DuoTime.
            Dim hsc44DefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44DefensePhy", "")
            Dim hsc44DefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44DefenseDF", "")
            Dim hsc44DefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44DefenseOF", "")
            Dim hsc44DefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage3, "hsc44DefenseTimePCT", "")
            Dim lbl44DefensePhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44DefensePhy", "")
            Dim lbl44DefenseDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44DefenseDF", "")
            Dim lbl44DefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44DefenseOF", "")
            Dim lbl44DefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage3, "lbl44DefenseTimePCT", "")

            ' TabPage4 follows the TabPage3 layout: two forward names from intPKTrio columns 1 and
            ' 2, plus three plan values and one time value per row.
            Dim lblPKF1() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKF1", "")
            Dim lblPKF2() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKF2", "")
            ' The forward bars on TabPage4 are fed from intPKTrioPlan and intPKTrioTime.
            Dim hscPKPhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKPhy", "")
            Dim hscPKDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKDF", "")
            Dim hscPKOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKOF", "")
            Dim hscPKTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKTimePCT", "")
            Dim lblPKPhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKPhy", "")
            Dim lblPKDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDF", "")
            Dim lblPKOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKOF", "")
            Dim lblPKTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKTimePCT", "")

            ' The defense half of TabPage4 reads intPKDuo for names and intPKDuoPlan and
            ' intPKDuoTime for the bars.
            Dim lblPKDefense1() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefense1", "")
            Dim lblPKDefense2() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefense2", "")
            Dim hscPKDefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKDefensePhy", "")
            Dim hscPKDefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKDefenseDF", "")
            Dim hscPKDefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKDefenseOF", "")
            Dim hscPKDefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage4, "hscPKDefenseTimePCT", "")
            Dim lblPKDefensePhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefensePhy", "")
            Dim lblPKDefenseDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefenseDF", "")
            Dim lblPKDefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefenseOF", "")
            Dim lblPKDefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage4, "lblPKDefenseTimePCT", "")

            ' TabPage5 has a single forward name array, lblPK3F, fed from column 1 of intPK3Trio.
            ' Its plan arrays still take three columns.
            Dim lblPK3F() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3F", "")
            ' These bars still show all three intPK3TrioPlan columns, even though only one forward
            ' name appears.
            Dim hscPK3Phy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3Phy", "")
            Dim hscPK3DF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3DF", "")
            Dim hscPK3OF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3OF", "")
            Dim hscPK3TimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3TimePCT", "")
            Dim lblPK3Phy() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3Phy", "")
            Dim lblPK3DF() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3DF", "")
            Dim lblPK3OF() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3OF", "")
            Dim lblPK3TimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3TimePCT", "")

            ' The TabPage5 defense arrays are filled from intPK3Duo columns 1 and 2 and the
            ' intPK3Duo plan and time arrays.
            Dim lblPK3Defense1() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3Defense1", "")
            Dim lblPK3Defense2() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3Defense2", "")
            Dim hscPK3DefensePhy() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3DefensePhy", "")
            Dim hscPK3DefenseDF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3DefenseDF", "")
            Dim hscPK3DefenseOF() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3DefenseOF", "")
            Dim hscPK3DefenseTimePCT() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage5, "hscPK3DefenseTimePCT", "")
            Dim lblPK3DefensePhy() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3DefensePhy", "")
            Dim lblPK3DefenseDF() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3DefenseDF", "")
            Dim lblPK3DefenseOF() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3DefenseOF", "")
            Dim lblPK3DefenseTimePCT() As Label = ControlArrayUtils.getControlArrayTab(TabPage5, "lblPK3DefenseTimePCT", "")

            ' TabPage6 lists the extra forwards and extra defense at indexes 0 to 5, and the
            ' penalty shot order at 1 to 5. lblPenaltyShot therefore needs elements up to index 5,
            ' but its element 0 is never written.
            Dim lblExtraForward() As Label = ControlArrayUtils.getControlArrayTab(TabPage6, "lblExtraForward", "")
            Dim lblExtraDefense() As Label = ControlArrayUtils.getControlArrayTab(TabPage6, "lblExtraDefense", "")
            Dim lblPenaltyShot() As Label = ControlArrayUtils.getControlArrayTab(TabPage6, "lblPenaltyShot", "")

            ' TabPage9 holds the OT lists. lblOTForward is written up to index 10 and lblOTDefense
            ' up to index 5, and only when the matching custom OT flag on udtLeague is True.
            Dim lblOTForward() As Label = ControlArrayUtils.getControlArrayTab(TabPage9, "lblOTForward", "")
            Dim lblOTDefense() As Label = ControlArrayUtils.getControlArrayTab(TabPage9, "lblOTDefense", "")

            'STATS
            Dim hscStats0() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage7, "hscStats0", "")
            ' The stats group has five scroll bar arrays, one for each first index of intCoach.
            ' Each is indexed 0 to 2 below, so each needs three elements.
            Dim hscStats1() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage7, "hscStats1", "")
            Dim hscStats2() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage7, "hscStats2", "")
            Dim hscStats3() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage7, "hscStats3", "")
            Dim hscStats4() As HScrollBar = ControlArrayUtils.getControlArrayTab(TabPage7, "hscStats4", "")
            ' lblStats0 to lblStats4 show the same values as the hscStats bars with the same
            ' index, prefixed Phy, DF or OF according to the row.
            Dim lblStats0() As Label = ControlArrayUtils.getControlArrayTab(TabPage7, "lblStats0", "")
            Dim lblStats1() As Label = ControlArrayUtils.getControlArrayTab(TabPage7, "lblStats1", "")
            Dim lblStats2() As Label = ControlArrayUtils.getControlArrayTab(TabPage7, "lblStats2", "")
            Dim lblStats3() As Label = ControlArrayUtils.getControlArrayTab(TabPage7, "lblStats3", "")
            Dim lblStats4() As Label = ControlArrayUtils.getControlArrayTab(TabPage7, "lblStats4", "")
            'STATS'

            Variable.booLoad = True

            ' booPro picks the source record: True reads the team's own udtLine entry for intDay,
            ' and False reads the entry inside udtFarm. The two branches differ only in the OT
            ' flag they check and the second argument to NextGameWording. A change made in one
            ' branch has to be repeated in the other to keep both views alike.
            If booPro = True Then
                'NHL
                Dim udtLine As TypeLine = udtTeam(intTeamSelect).udtLine(intDay)

                lblGame.Text = "Line " & intDay & " - " & MainFunction.NextGameWording(intTeamSelect, True, intDay)

                ' Rows 0 to 5 cover the extra forward and extra defense slots. The penalty shot
                ' and OT slots share this loop but start at row 1.
                For intRow As Short = 0 To 5
                    ' A player id of zero means no one is assigned, so the label is blanked
                    ' instead of indexing udtPlayer with 0. Any other id is used directly as the
                    ' udtPlayer index. The same zero test guards every name lookup in this method.
                    If udtLine.intExtraForward(intRow) <> 0 Then
                        lblExtraForward(intRow).Text = udtPlayer(udtLine.intExtraForward(intRow)).strName
                    Else
                        lblExtraForward(intRow).Text = ""
                    End If
                    ' The extra defense list uses the same row index and blank rule as the extra
                    ' forwards, so both lists have six slots.
                    If udtLine.intExtraDefense(intRow) <> 0 Then
                        lblExtraDefense(intRow).Text = udtPlayer(udtLine.intExtraDefense(intRow)).strName
                    Else
                        lblExtraDefense(intRow).Text = ""
                    End If
                    ' Row 0 is skipped for the penalty shot and OT slots, so their arrays are read
                    ' only from index 1. intPenaltyShot(0), intOTForward(0) and intOTDefense(0)
                    ' are never shown.
                    If intRow <> 0 Then
                        If udtLine.intPenaltyShot(intRow) <> 0 Then
                            lblPenaltyShot(intRow).Text = udtPlayer(udtLine.intPenaltyShot(intRow)).strName
                        Else
                            lblPenaltyShot(intRow).Text = ""
                        End If
                        ' The OT labels are written only when booProCustomOTLines is True. When it
                        ' is False they are left untouched and keep whatever text an earlier call
                        ' put in them.
                        If udtLeague.booProCustomOTLines = True Then
                            If udtLine.intOTForward(intRow) <> 0 Then
                                lblOTForward(intRow).Text = udtPlayer(udtLine.intOTForward(intRow)).strName
                            Else
                                lblOTForward(intRow).Text = ""
                            End If
                            If udtLine.intOTDefense(intRow) <> 0 Then
                                lblOTDefense(intRow).Text = udtPlayer(udtLine.intOTDefense(intRow)).strName
                            Else
                                lblOTDefense(intRow).Text = ""
                            End If
                        End If
                    End If
                Next intRow

                ' The OT forward list runs past the other lists, to index 10, while OT defense
                ' stops at 5. With the flag on, lblOTForward ends up written at indexes 1 through
                ' 10.
                If udtLeague.booProCustomOTLines = True Then
                    For intRow As Short = 6 To 10
                        If udtLine.intOTForward(intRow) <> 0 Then
                            lblOTForward(intRow).Text = udtPlayer(udtLine.intOTForward(intRow)).strName
                        Else
                            lblOTForward(intRow).Text = ""
                        End If
                    Next intRow
                End If

                ' The last-minute slots are stored in separate one-based arrays.
                ' intLastMinOffTrio(1) to (3) feed lblLastMinOff1 to 3, and intLastMinOffDuo(1)
                ' and (2) continue the numbering as lblLastMinOff4 and 5.
                If udtLine.intLastMinOffTrio(1) <> 0 Then
                    lblLastMinOff1.Text = udtPlayer(udtLine.intLastMinOffTrio(1)).strName
                Else
                    lblLastMinOff1.Text = ""
                End If

                ' The second offensive trio slot goes to the second label, with the same
                ' zero-means-blank rule.
                If udtLine.intLastMinOffTrio(2) <> 0 Then
                    lblLastMinOff2.Text = udtPlayer(udtLine.intLastMinOffTrio(2)).strName
                Else
                    lblLastMinOff2.Text = ""
                End If

                ' The third trio slot completes lblLastMinOff1 to 3 before the duo entries start.
                If udtLine.intLastMinOffTrio(3) <> 0 Then
                    lblLastMinOff3.Text = udtPlayer(udtLine.intLastMinOffTrio(3)).strName
                Else
                    lblLastMinOff3.Text = ""
                End If

                ' Duo entry 1 lands on the fourth label, so the label number is the trio size plus
                ' the duo index. Duo 2 gives 3 + 2, which is lblLastMinOff5.
                If udtLine.intLastMinOffDuo(1) <> 0 Then
                    lblLastMinOff4.Text = udtPlayer(udtLine.intLastMinOffDuo(1)).strName
                Else
                    lblLastMinOff4.Text = ""
                End If

                If udtLine.intLastMinOffDuo(2) <> 0 Then
                    lblLastMinOff5.Text = udtPlayer(udtLine.intLastMinOffDuo(2)).strName
                Else
                    lblLastMinOff5.Text = ""
                End If


                ' The defensive last-minute labels use the same numbering, with intLastMinDefTrio
                ' filling lblLastMinDef1 to 3.
                If udtLine.intLastMinDefTrio(1) <> 0 Then
                    lblLastMinDef1.Text = udtPlayer(udtLine.intLastMinDefTrio(1)).strName
                Else
                    lblLastMinDef1.Text = ""
                End If

                ' The second defensive trio slot goes to lblLastMinDef2.
                If udtLine.intLastMinDefTrio(2) <> 0 Then
                    lblLastMinDef2.Text = udtPlayer(udtLine.intLastMinDefTrio(2)).strName
                Else
                    lblLastMinDef2.Text = ""
                End If

                ' The third defensive trio slot goes to lblLastMinDef3.
                If udtLine.intLastMinDefTrio(3) <> 0 Then
                    lblLastMinDef3.Text = udtPlayer(udtLine.intLastMinDefTrio(3)).strName
                Else
                    lblLastMinDef3.Text = ""
                End If


                ' intLastMinDefDuo(1) and (2) fill lblLastMinDef4 and 5, mirroring the offensive
                ' block.
                If udtLine.intLastMinDefDuo(1) <> 0 Then
                    lblLastMinDef4.Text = udtPlayer(udtLine.intLastMinDefDuo(1)).strName
                Else
                    lblLastMinDef4.Text = ""
                End If

                If udtLine.intLastMinDefDuo(2) <> 0 Then
                    lblLastMinDef5.Text = udtPlayer(udtLine.intLastMinDefDuo(2)).strName
                Else
                    lblLastMinDef5.Text = ""
                End If

                ' Rows 1 to 4 are the regular lines. Each pass fills the names, scroll bars and
                ' captions for the forward trio and the defense duo of one row.
                For intRow As Short = 1 To 4
                    ' intNormalTrio is two-dimensional: the first index is the row and the second
                    ' is the position, with 1, 2 and 3 going to lblForwardC, lblForwardLW and
                    ' lblForwardRW. For row 2 with intNormalTrio(2, 3) = 57, lblForwardRW(2) shows
                    ' udtPlayer(57).strName.
                    If udtLine.intNormalTrio(intRow, 1) <> 0 Then
                        lblForwardC(intRow).Text = udtPlayer(udtLine.intNormalTrio(intRow, 1)).strName
                    Else
                        lblForwardC(intRow).Text = ""
                    End If
                    ' Column 2 of the row goes to lblForwardLW.
                    If udtLine.intNormalTrio(intRow, 2) <> 0 Then
                        lblForwardLW(intRow).Text = udtPlayer(udtLine.intNormalTrio(intRow, 2)).strName
                    Else
                        lblForwardLW(intRow).Text = ""
                    End If
                    ' Column 3 of the row goes to lblForwardRW.
                    If udtLine.intNormalTrio(intRow, 3) <> 0 Then
                        lblForwardRW(intRow).Text = udtPlayer(udtLine.intNormalTrio(intRow, 3)).strName
                    Else
                        lblForwardRW(intRow).Text = ""
                    End If

                    ' intNormalDuo uses the same row index with two positions: 1 goes to
                    ' lblDefense1 and 2 goes to lblDefense2.
                    If udtLine.intNormalDuo(intRow, 1) <> 0 Then
                        lblDefense1(intRow).Text = udtPlayer(udtLine.intNormalDuo(intRow, 1)).strName
                    Else
                        lblDefense1(intRow).Text = ""
                    End If
                    ' The second defense column is checked for zero on its own, so a half-filled
                    ' pair shows one name and one blank.
                    If udtLine.intNormalDuo(intRow, 2) <> 0 Then
                        lblDefense2(intRow).Text = udtPlayer(udtLine.intNormalDuo(intRow, 2)).strName
                    Else
                        lblDefense2(intRow).Text = ""
                    End If

                    ' Plan column 1 is Phy, 2 is DF and 3 is OF; the time percentage comes from a
                    ' separate one-dimensional array. Setting HScrollBar.Value outside the bar's
                    ' Minimum to Maximum range throws ArgumentOutOfRangeException. That jumps to
                    ' the Catch and leaves the remaining controls unfilled, so stored values must
                    ' fit the ranges set on the bars. A change of value also raises the bar's
                    ' ValueChanged event while Variable.booLoad is True.
                    hscForwardPhy(intRow).Value = udtLine.intNormalTrioPlan(intRow, 1)
                    hscForwardDF(intRow).Value = udtLine.intNormalTrioPlan(intRow, 2)
                    hscForwardOF(intRow).Value = udtLine.intNormalTrioPlan(intRow, 3)
                    hscForwardTimePCT(intRow).Value = udtLine.intNormalTrioTime(intRow)
                    hscDefensePhy(intRow).Value = udtLine.intNormalDuoPlan(intRow, 1)
                    hscDefenseDF(intRow).Value = udtLine.intNormalDuoPlan(intRow, 2)
                    hscDefenseOF(intRow).Value = udtLine.intNormalDuoPlan(intRow, 3)
                    hscDefenseTimePCT(intRow).Value = udtLine.intNormalDuoTime(intRow)

                    ' The captions repeat the numbers just put on the bars, using a fixed prefix
                    ' and implicit number-to-text concatenation. A column 1 plan value of 12 gives
                    ' "Phy : 12", and a time of 30 gives "Time % : 30".
                    lblForwardPhy(intRow).Text = "Phy : " & udtLine.intNormalTrioPlan(intRow, 1)
                    lblForwardDF(intRow).Text = "DF : " & udtLine.intNormalTrioPlan(intRow, 2)
                    lblForwardOF(intRow).Text = "OF : " & udtLine.intNormalTrioPlan(intRow, 3)
                    lblForwardTimePCT(intRow).Text = "Time % : " & udtLine.intNormalTrioTime(intRow)
                    lblDefensePhy(intRow).Text = "Phy : " & udtLine.intNormalDuoPlan(intRow, 1)
                    lblDefenseDF(intRow).Text = "DF : " & udtLine.intNormalDuoPlan(intRow, 2)
                    lblDefenseOF(intRow).Text = "OF : " & udtLine.intNormalDuoPlan(intRow, 3)
                    lblDefenseTimePCT(intRow).Text = "Time % : " & udtLine.intNormalDuoTime(intRow)
                Next intRow

                ' Rows 1 and 2 serve four tab pages in one loop: the sets on TabPage2, TabPage3,
                ' TabPage4 and TabPage5 are each read at these two rows.
                For intRow As Short = 1 To 2
                    ' lblPPC, lblPPLW and lblPPRW take columns 1, 2 and 3 of intPPTrio for the
                    ' row, with the same zero-means-blank rule.
                    If udtLine.intPPTrio(intRow, 1) <> 0 Then
                        lblPPC(intRow).Text = udtPlayer(udtLine.intPPTrio(intRow, 1)).strName
                    Else
                        lblPPC(intRow).Text = ""
                    End If
                    ' Column 2 of intPPTrio goes to lblPPLW.
                    If udtLine.intPPTrio(intRow, 2) <> 0 Then
                        lblPPLW(intRow).Text = udtPlayer(udtLine.intPPTrio(intRow, 2)).strName
                    Else
                        lblPPLW(intRow).Text = ""
                    End If
                    ' Column 3 of intPPTrio goes to lblPPRW.
                    If udtLine.intPPTrio(intRow, 3) <> 0 Then
                        lblPPRW(intRow).Text = udtPlayer(udtLine.intPPTrio(intRow, 3)).strName
                    Else
                        lblPPRW(intRow).Text = ""
                    End If

                    ' The TabPage2 duo reads intPPDuo columns 1 and 2 into lblPPDefense1 and
                    ' lblPPDefense2.
                    If udtLine.intPPDuo(intRow, 1) <> 0 Then
                        lblPPDefense1(intRow).Text = udtPlayer(udtLine.intPPDuo(intRow, 1)).strName
                    Else
                        lblPPDefense1(intRow).Text = ""
                    End If
                    ' The second intPPDuo column is checked on its own, like every other slot.
                    If udtLine.intPPDuo(intRow, 2) <> 0 Then
                        lblPPDefense2(intRow).Text = udtPlayer(udtLine.intPPDuo(intRow, 2)).strName
                    Else
                        lblPPDefense2(intRow).Text = ""
                    End If

                    ' The column order matches the regular lines: intPPTrioPlan and intPPDuoPlan
                    ' columns 1, 2 and 3 go to the Phy, DF and OF bars, and the Time arrays go to
                    ' the TimePCT bars.
                    hscPPPhy(intRow).Value = udtLine.intPPTrioPlan(intRow, 1)
                    hscPPDF(intRow).Value = udtLine.intPPTrioPlan(intRow, 2)
                    hscPPOF(intRow).Value = udtLine.intPPTrioPlan(intRow, 3)
                    hscPPTimePCT(intRow).Value = udtLine.intPPTrioTime(intRow)
                    hscPPDefensePhy(intRow).Value = udtLine.intPPDuoPlan(intRow, 1)
                    hscPPDefenseDF(intRow).Value = udtLine.intPPDuoPlan(intRow, 2)
                    hscPPDefenseOF(intRow).Value = udtLine.intPPDuoPlan(intRow, 3)
                    hscPPDefenseTimePCT(intRow).Value = udtLine.intPPDuoTime(intRow)

                    ' The TabPage2 captions use the same prefix format, so a DF value of 8 reads
                    ' "DF : 8".
                    lblPPPhy(intRow).Text = "Phy : " & udtLine.intPPTrioPlan(intRow, 1)
                    lblPPDF(intRow).Text = "DF : " & udtLine.intPPTrioPlan(intRow, 2)
                    lblPPOF(intRow).Text = "OF : " & udtLine.intPPTrioPlan(intRow, 3)
                    lblPPTimePCT(intRow).Text = "Time % : " & udtLine.intPPTrioTime(intRow)
                    lblPPDefensePhy(intRow).Text = "Phy : " & udtLine.intPPDuoPlan(intRow, 1)
                    lblPPDefenseDF(intRow).Text = "DF : " & udtLine.intPPDuoPlan(intRow, 2)
                    lblPPDefenseOF(intRow).Text = "OF : " & udtLine.intPPDuoPlan(intRow, 3)
                    lblPPDefenseTimePCT(intRow).Text = "Time % : " & udtLine.intPPDuoTime(intRow)

                    ' Only columns 1 and 2 of int44Trio are shown, one per forward label. Column 3
                    ' of int44Trio is not read here, although int44TrioPlan is read at all three
                    ' columns.
                    If udtLine.int44Trio(intRow, 1) <> 0 Then
                        lbl44F1(intRow).Text = udtPlayer(udtLine.int44Trio(intRow, 1)).strName
                    Else
                        lbl44F1(intRow).Text = ""
                    End If

                    ' Column 2 of int44Trio fills the second forward label on TabPage3.
                    If udtLine.int44Trio(intRow, 2) <> 0 Then
                        lbl44F2(intRow).Text = udtPlayer(udtLine.int44Trio(intRow, 2)).strName
                    Else
                        lbl44F2(intRow).Text = ""
                    End If

                    ' int44Duo columns 1 and 2 fill the two TabPage3 defense labels.
                    If udtLine.int44Duo(intRow, 1) <> 0 Then
                        lbl44Defense1(intRow).Text = udtPlayer(udtLine.int44Duo(intRow, 1)).strName
                    Else
                        lbl44Defense1(intRow).Text = ""
                    End If
                    ' The second int44Duo column goes to lbl44Defense2.
                    If udtLine.int44Duo(intRow, 2) <> 0 Then
                        lbl44Defense2(intRow).Text = udtPlayer(udtLine.int44Duo(intRow, 2)).strName
                    Else
                        lbl44Defense2(intRow).Text = ""
                    End If

                    ' The TabPage3 bars take their values from int44TrioPlan, int44DuoPlan and the
                    ' two int44 Time arrays, under the same range rule as the other bars.
                    hsc44Phy(intRow).Value = udtLine.int44TrioPlan(intRow, 1)
                    hsc44DF(intRow).Value = udtLine.int44TrioPlan(intRow, 2)
                    hsc44OF(intRow).Value = udtLine.int44TrioPlan(intRow, 3)
                    hsc44TimePCT(intRow).Value = udtLine.int44TrioTime(intRow)
                    hsc44DefensePhy(intRow).Value = udtLine.int44DuoPlan(intRow, 1)
                    hsc44DefenseDF(intRow).Value = udtLine.int44DuoPlan(intRow, 2)
                    hsc44DefenseOF(intRow).Value = udtLine.int44DuoPlan(intRow, 3)
                    hsc44DefenseTimePCT(intRow).Value = udtLine.int44DuoTime(intRow)

                    ' The TabPage3 captions repeat those bar values with the shared prefixes.
                    lbl44Phy(intRow).Text = "Phy : " & udtLine.int44TrioPlan(intRow, 1)
                    lbl44DF(intRow).Text = "DF : " & udtLine.int44TrioPlan(intRow, 2)
                    lbl44OF(intRow).Text = "OF : " & udtLine.int44TrioPlan(intRow, 3)
                    lbl44TimePCT(intRow).Text = "Time % : " & udtLine.int44TrioTime(intRow)
                    lbl44DefensePhy(intRow).Text = "Phy : " & udtLine.int44DuoPlan(intRow, 1)
                    lbl44DefenseDF(intRow).Text = "DF : " & udtLine.int44DuoPlan(intRow, 2)
                    lbl44DefenseOF(intRow).Text = "OF : " & udtLine.int44DuoPlan(intRow, 3)
                    lbl44DefenseTimePCT(intRow).Text = "Time % : " & udtLine.int44DuoTime(intRow)

                    ' intPKTrio is also read only at columns 1 and 2, into lblPKF1 and lblPKF2.
                    If udtLine.intPKTrio(intRow, 1) <> 0 Then
                        lblPKF1(intRow).Text = udtPlayer(udtLine.intPKTrio(intRow, 1)).strName
                    Else
                        lblPKF1(intRow).Text = ""
                    End If
                    ' Column 2 of intPKTrio fills lblPKF2.
                    If udtLine.intPKTrio(intRow, 2) <> 0 Then
                        lblPKF2(intRow).Text = udtPlayer(udtLine.intPKTrio(intRow, 2)).strName
                    Else
                        lblPKF2(intRow).Text = ""
                    End If

                    ' intPKDuo columns 1 and 2 fill lblPKDefense1 and lblPKDefense2.
                    If udtLine.intPKDuo(intRow, 1) <> 0 Then
                        lblPKDefense1(intRow).Text = udtPlayer(udtLine.intPKDuo(intRow, 1)).strName
                    Else
                        lblPKDefense1(intRow).Text = ""
                    End If
                    ' The second intPKDuo column goes to lblPKDefense2.
                    If udtLine.intPKDuo(intRow, 2) <> 0 Then
                        lblPKDefense2(intRow).Text = udtPlayer(udtLine.intPKDuo(intRow, 2)).strName
                    Else
                        lblPKDefense2(intRow).Text = ""
                    End If

                    ' The TabPage4 bars take intPKTrioPlan and intPKDuoPlan columns 1 to 3 plus
                    ' the PK Time arrays, in the Phy, DF, OF, TimePCT order used throughout.
                    hscPKPhy(intRow).Value = udtLine.intPKTrioPlan(intRow, 1)
                    hscPKDF(intRow).Value = udtLine.intPKTrioPlan(intRow, 2)
                    hscPKOF(intRow).Value = udtLine.intPKTrioPlan(intRow, 3)
                    hscPKTimePCT(intRow).Value = udtLine.intPKTrioTime(intRow)
                    hscPKDefensePhy(intRow).Value = udtLine.intPKDuoPlan(intRow, 1)
                    hscPKDefenseDF(intRow).Value = udtLine.intPKDuoPlan(intRow, 2)
                    hscPKDefenseOF(intRow).Value = udtLine.intPKDuoPlan(intRow, 3)
                    hscPKDefenseTimePCT(intRow).Value = udtLine.intPKDuoTime(intRow)

                    ' The TabPage4 captions repeat the same numbers as text.
                    lblPKPhy(intRow).Text = "Phy : " & udtLine.intPKTrioPlan(intRow, 1)
                    lblPKDF(intRow).Text = "DF : " & udtLine.intPKTrioPlan(intRow, 2)
                    lblPKOF(intRow).Text = "OF : " & udtLine.intPKTrioPlan(intRow, 3)
                    lblPKTimePCT(intRow).Text = "Time % : " & udtLine.intPKTrioTime(intRow)
                    lblPKDefensePhy(intRow).Text = "Phy : " & udtLine.intPKDuoPlan(intRow, 1)
                    lblPKDefenseDF(intRow).Text = "DF : " & udtLine.intPKDuoPlan(intRow, 2)
                    lblPKDefenseOF(intRow).Text = "OF : " & udtLine.intPKDuoPlan(intRow, 3)
                    lblPKDefenseTimePCT(intRow).Text = "Time % : " & udtLine.intPKDuoTime(intRow)

                    ' TabPage5 shows one forward per row, from column 1 of intPK3Trio. For row 1
                    ' with intPK3Trio(1, 1) = 0, lblPK3F(1) becomes blank.
                    If udtLine.intPK3Trio(intRow, 1) <> 0 Then
                        lblPK3F(intRow).Text = udtPlayer(udtLine.intPK3Trio(intRow, 1)).strName
                    Else
                        lblPK3F(intRow).Text = ""
                    End If

                    ' The two defense names on TabPage5 come from intPK3Duo columns 1 and 2.
                    If udtLine.intPK3Duo(intRow, 1) <> 0 Then
                        lblPK3Defense1(intRow).Text = udtPlayer(udtLine.intPK3Duo(intRow, 1)).strName
                    Else
                        lblPK3Defense1(intRow).Text = ""
                    End If
                    ' The second intPK3Duo column goes to lblPK3Defense2.
                    If udtLine.intPK3Duo(intRow, 2) <> 0 Then
                        lblPK3Defense2(intRow).Text = udtPlayer(udtLine.intPK3Duo(intRow, 2)).strName
                    Else
                        lblPK3Defense2(intRow).Text = ""
                    End If

                    ' Even with a single forward name, intPK3TrioPlan supplies all three plan
                    ' columns and intPK3TrioTime supplies the time value.
                    hscPK3Phy(intRow).Value = udtLine.intPK3TrioPlan(intRow, 1)
                    hscPK3DF(intRow).Value = udtLine.intPK3TrioPlan(intRow, 2)
                    hscPK3OF(intRow).Value = udtLine.intPK3TrioPlan(intRow, 3)
                    hscPK3TimePCT(intRow).Value = udtLine.intPK3TrioTime(intRow)
                    hscPK3DefensePhy(intRow).Value = udtLine.intPK3DuoPlan(intRow, 1)
                    hscPK3DefenseDF(intRow).Value = udtLine.intPK3DuoPlan(intRow, 2)
                    hscPK3DefenseOF(intRow).Value = udtLine.intPK3DuoPlan(intRow, 3)
                    hscPK3DefenseTimePCT(intRow).Value = udtLine.intPK3DuoTime(intRow)

                    ' The TabPage5 captions are the last writes in each pass, before the loop
                    ' moves on to row 2.
                    lblPK3Phy(intRow).Text = "Phy : " & udtLine.intPK3TrioPlan(intRow, 1)
                    lblPK3DF(intRow).Text = "DF : " & udtLine.intPK3TrioPlan(intRow, 2)
                    lblPK3OF(intRow).Text = "OF : " & udtLine.intPK3TrioPlan(intRow, 3)
                    lblPK3TimePCT(intRow).Text = "Time % : " & udtLine.intPK3TrioTime(intRow)
                    lblPK3DefensePhy(intRow).Text = "Phy : " & udtLine.intPK3DuoPlan(intRow, 1)
                    lblPK3DefenseDF(intRow).Text = "DF : " & udtLine.intPK3DuoPlan(intRow, 2)
                    lblPK3DefenseOF(intRow).Text = "OF : " & udtLine.intPK3DuoPlan(intRow, 3)
                    lblPK3DefenseTimePCT(intRow).Text = "Time % : " & udtLine.intPK3DuoTime(intRow)
                Next intRow

                ' Goalie slots index udtGoaler, not udtPlayer, so a goalie id and a skater id with
                ' the same number refer to different records. Zero still means no goalie and gives
                ' a blank label.
                If udtLine.intStartGoaler <> 0 Then
                    lblStartGoaler.Text = udtGoaler(udtLine.intStartGoaler).strName
                Else
                    lblStartGoaler.Text = ""
                End If
                ' The backup goalie uses the same udtGoaler lookup and blank rule.
                If udtLine.intBackUpGoaler <> 0 Then
                    lblBackupGoaler.Text = udtGoaler(udtLine.intBackUpGoaler).strName
                Else
                    lblBackupGoaler.Text = ""
                End If
                ' The third goalie follows the same pattern, which completes the three goalie
                ' labels for this branch.
                If udtLine.intThirdGoaler <> 0 Then
                    lblThirdGoaler.Text = udtGoaler(udtLine.intThirdGoaler).strName
                Else
                    lblThirdGoaler.Text = ""
                End If

                ' intCoach is read as intCoach(group, row): the first index picks one of the five
                ' hscStats and lblStats array pairs, and the loop variable picks the row within
                ' it. For intRow = 1 and intCoach(3, 1) = 40, hscStats3(1).Value becomes 40 and
                ' lblStats3(1) reads "DF : 40".
                For intRow As Short = 0 To 2
                    hscStats0(intRow).Value = udtLine.intCoach(0, intRow)
                    hscStats1(intRow).Value = udtLine.intCoach(1, intRow)
                    hscStats2(intRow).Value = udtLine.intCoach(2, intRow)
                    hscStats3(intRow).Value = udtLine.intCoach(3, intRow)
                    hscStats4(intRow).Value = udtLine.intCoach(4, intRow)
                    ' strText is reset on each pass and then set from the row number: 0 gives "Phy
                    ' : ", 1 gives "DF : " and 2 gives "OF : ". This is the same order as plan
                    ' columns 1 to 3 elsewhere.
                    Dim strText As String = ""
                    If intRow = 0 Then
                        strText = "Phy : "
                    ElseIf intRow = 1 Then
                        strText = "DF : "
                    ElseIf intRow = 2 Then
                        strText = "OF : "
                    Else
                        GeneralError()
                    End If
                    ' All five caption arrays share the prefix for the row, so each row shows the
                    ' same kind of value across the five groups.
                    lblStats0(intRow).Text = strText & udtLine.intCoach(0, intRow)
                    lblStats1(intRow).Text = strText & udtLine.intCoach(1, intRow)
                    lblStats2(intRow).Text = strText & udtLine.intCoach(2, intRow)
                    lblStats3(intRow).Text = strText & udtLine.intCoach(3, intRow)
                    lblStats4(intRow).Text = strText & udtLine.intCoach(4, intRow)
                Next intRow

                ' The coach goal values are converted implicitly to text when assigned to Text,
                ' which relies on Option Strict being off. Indexes 0, 1, 3 and 4 go to the four
                ' text boxes carrying those numbers.
                txtCoachGoal0.Text = udtLine.intCoachGoal(0)
                txtCoachGoal1.Text = udtLine.intCoachGoal(1)
                txtCoachGoal3.Text = udtLine.intCoachGoal(3)
                txtCoachGoal4.Text = udtLine.intCoachGoal(4)

                ' A stored zero for the minimum percentage is treated as unset. The value of
                ' udtLeague.intPullGoalerMinPct is copied into udtLine and shown instead, so this
                ' box shows 0 only when the league value is itself zero.
                If udtLine.intPullGoalerMinPct <> 0 Then
                    txtPullGoalerMinPct.Text = udtLine.intPullGoalerMinPct
                Else
                    ' The league default is written into the local udtLine variable before it is
                    ' displayed.
                    udtLine.intPullGoalerMinPct = udtLeague.intPullGoalerMinPct
                    txtPullGoalerMinPct.Text = udtLeague.intPullGoalerMinPct
                End If
                ' intPullGoalerMinGoal follows the same zero-means-unset rule and falls back to
                ' udtLeague.intPullGoalerMinGoal. For a stored 0 and a league value of 2, the box
                ' shows 2.
                If udtLine.intPullGoalerMinGoal <> 0 Then
                    txtPullGoalerMinGoal.Text = udtLine.intPullGoalerMinGoal
                Else
                    udtLine.intPullGoalerMinGoal = udtLeague.intPullGoalerMinGoal
                    txtPullGoalerMinGoal.Text = udtLeague.intPullGoalerMinGoal
                End If
                ' intRemoveGoaliesSecond uses the same fallback to the udtLeague setting of the
                ' same name.
                If udtLine.intRemoveGoaliesSecond <> 0 Then
                    txtRemoveGoaliesSecond.Text = udtLine.intRemoveGoaliesSecond
                Else
                    udtLine.intRemoveGoaliesSecond = udtLeague.intRemoveGoaliesSecond
                    txtRemoveGoaliesSecond.Text = udtLeague.intRemoveGoaliesSecond
                End If

                ' lblPlaying is cleared at the end of this branch.
                lblPlaying.Text = ""
            Else
                'FARM
                Dim udtLine As TypeLine = udtTeam(intTeamSelect).udtFarm.udtLine(intDay)

                ' The farm title passes False to NextGameWording, which is booPro's value in this
                ' branch, and keeps the same "Line n - " prefix.
                lblGame.Text = "Line " & intDay & " - " & MainFunction.NextGameWording(intTeamSelect, False, intDay)

                ' The farm loop over rows 0 to 5 fills the same TabPage6 and TabPage9 labels as
                ' the pro branch, so whichever branch ran last decides their text.
                For intRow As Short = 0 To 5
                    If udtLine.intExtraForward(intRow) <> 0 Then
                        lblExtraForward(intRow).Text = udtPlayer(udtLine.intExtraForward(intRow)).strName
                    Else
                        lblExtraForward(intRow).Text = ""
                    End If
                    ' Farm extra defense slots use the same six-slot layout as the extra forwards.
                    If udtLine.intExtraDefense(intRow) <> 0 Then
                        lblExtraDefense(intRow).Text = udtPlayer(udtLine.intExtraDefense(intRow)).strName
                    Else
                        lblExtraDefense(intRow).Text = ""
                    End If
                    ' As in the pro branch, row 0 has no penalty shot or OT label write.
                    If intRow <> 0 Then
                        If udtLine.intPenaltyShot(intRow) <> 0 Then
                            lblPenaltyShot(intRow).Text = udtPlayer(udtLine.intPenaltyShot(intRow)).strName
                        Else
                            lblPenaltyShot(intRow).Text = ""
                        End If
                        ' The farm branch checks booFarmCustomOTLines instead of the pro flag, so
                        ' the two OT settings are independent. When this flag is False, the OT
                        ' labels keep their previous text, which may come from an earlier pro
                        ' fill.
                        If udtLeague.booFarmCustomOTLines = True Then
                            If udtLine.intOTForward(intRow) <> 0 Then
                                lblOTForward(intRow).Text = udtPlayer(udtLine.intOTForward(intRow)).strName
                            Else
                                lblOTForward(intRow).Text = ""
                            End If
                            If udtLine.intOTDefense(intRow) <> 0 Then
                                lblOTDefense(intRow).Text = udtPlayer(udtLine.intOTDefense(intRow)).strName
                            Else
                                lblOTDefense(intRow).Text = ""
                            End If
                        End If
                    End If
                Next intRow

                ' Under the farm flag, OT forward slots 6 to 10 are filled as well.
                If udtLeague.booFarmCustomOTLines = True Then
                    For intRow As Short = 6 To 10
                        If udtLine.intOTForward(intRow) <> 0 Then
                            lblOTForward(intRow).Text = udtPlayer(udtLine.intOTForward(intRow)).strName
                        Else
                            lblOTForward(intRow).Text = ""
                        End If
                    Next intRow
                End If

                ' The last-minute offensive labels are filled from the farm record with the same
                ' trio-then-duo numbering.
                If udtLine.intLastMinOffTrio(1) <> 0 Then
                    lblLastMinOff1.Text = udtPlayer(udtLine.intLastMinOffTrio(1)).strName
                Else
                    lblLastMinOff1.Text = ""
                End If

                ' The second farm offensive trio slot goes to lblLastMinOff2.
                If udtLine.intLastMinOffTrio(2) <> 0 Then
                    lblLastMinOff2.Text = udtPlayer(udtLine.intLastMinOffTrio(2)).strName
                Else
                    lblLastMinOff2.Text = ""
                End If

                ' The third farm offensive trio slot goes to lblLastMinOff3.
                If udtLine.intLastMinOffTrio(3) <> 0 Then
                    lblLastMinOff3.Text = udtPlayer(udtLine.intLastMinOffTrio(3)).strName
                Else
                    lblLastMinOff3.Text = ""
                End If

                ' Farm duo entry 1 continues the numbering at lblLastMinOff4.
                If udtLine.intLastMinOffDuo(1) <> 0 Then
                    lblLastMinOff4.Text = udtPlayer(udtLine.intLastMinOffDuo(1)).strName
                Else
                    lblLastMinOff4.Text = ""
                End If

                ' Farm duo entry 2 lands on lblLastMinOff5.
                If udtLine.intLastMinOffDuo(2) <> 0 Then
                    lblLastMinOff5.Text = udtPlayer(udtLine.intLastMinOffDuo(2)).strName
                Else
                    lblLastMinOff5.Text = ""
                End If


                ' The farm defensive last-minute trio fills labels 1 to 3.
                If udtLine.intLastMinDefTrio(1) <> 0 Then
                    lblLastMinDef1.Text = udtPlayer(udtLine.intLastMinDefTrio(1)).strName
                Else
                    lblLastMinDef1.Text = ""
                End If

                ' The second farm defensive trio slot goes to lblLastMinDef2.
                If udtLine.intLastMinDefTrio(2) <> 0 Then
                    lblLastMinDef2.Text = udtPlayer(udtLine.intLastMinDefTrio(2)).strName
                Else
                    lblLastMinDef2.Text = ""
                End If

                ' The third farm defensive trio slot goes to lblLastMinDef3.
                If udtLine.intLastMinDefTrio(3) <> 0 Then
                    lblLastMinDef3.Text = udtPlayer(udtLine.intLastMinDefTrio(3)).strName
                Else
                    lblLastMinDef3.Text = ""
                End If


                ' The farm defensive last-minute duo fills labels 4 and 5.
                If udtLine.intLastMinDefDuo(1) <> 0 Then
                    lblLastMinDef4.Text = udtPlayer(udtLine.intLastMinDefDuo(1)).strName
                Else
                    lblLastMinDef4.Text = ""
                End If

                ' The second farm defensive duo slot goes to lblLastMinDef5.
                If udtLine.intLastMinDefDuo(2) <> 0 Then
                    lblLastMinDef5.Text = udtPlayer(udtLine.intLastMinDefDuo(2)).strName
                Else
                    lblLastMinDef5.Text = ""
                End If

                ' The farm regular lines use the same TabPage0 and TabPage1 controls and the same
                ' row range of 1 to 4.
                For intRow As Short = 1 To 4
                    If udtLine.intNormalTrio(intRow, 1) <> 0 Then
                        lblForwardC(intRow).Text = udtPlayer(udtLine.intNormalTrio(intRow, 1)).strName
                    Else
                        lblForwardC(intRow).Text = ""
                    End If
                    ' Column 2 of the farm intNormalTrio goes to lblForwardLW.
                    If udtLine.intNormalTrio(intRow, 2) <> 0 Then
                        lblForwardLW(intRow).Text = udtPlayer(udtLine.intNormalTrio(intRow, 2)).strName
                    Else
                        lblForwardLW(intRow).Text = ""
                    End If
                    If udtLine.intNormalTrio(intRow, 3) <> 0 Then
                        lblForwardRW(intRow).Text = udtPlayer(udtLine.intNormalTrio(intRow, 3)).strName
                    Else
                        lblForwardRW(intRow).Text = ""
                    End If

                    ' The farm intNormalDuo columns 1 and 2 go to lblDefense1 and lblDefense2.
                    If udtLine.intNormalDuo(intRow, 1) <> 0 Then
                        lblDefense1(intRow).Text = udtPlayer(udtLine.intNormalDuo(intRow, 1)).strName
                    Else
                        lblDefense1(intRow).Text = ""
                    End If
                    If udtLine.intNormalDuo(intRow, 2) <> 0 Then
                        lblDefense2(intRow).Text = udtPlayer(udtLine.intNormalDuo(intRow, 2)).strName
                    Else
                        lblDefense2(intRow).Text = ""
                    End If

                    ' Farm plan and time values go to the same bars, so they face the same range
                    ' limits as the pro values. One out-of-range farm value stops the fill and
                    ' goes to the Catch.
                    hscForwardPhy(intRow).Value = udtLine.intNormalTrioPlan(intRow, 1)
                    hscForwardDF(intRow).Value = udtLine.intNormalTrioPlan(intRow, 2)
                    hscForwardOF(intRow).Value = udtLine.intNormalTrioPlan(intRow, 3)
                    hscForwardTimePCT(intRow).Value = udtLine.intNormalTrioTime(intRow)
                    ' The farm defense bars take intNormalDuoPlan columns 1 to 3.
                    hscDefensePhy(intRow).Value = udtLine.intNormalDuoPlan(intRow, 1)
                    hscDefenseDF(intRow).Value = udtLine.intNormalDuoPlan(intRow, 2)
                    hscDefenseOF(intRow).Value = udtLine.intNormalDuoPlan(intRow, 3)
                    hscDefenseTimePCT(intRow).Value = udtLine.intNormalDuoTime(intRow)

                    ' The captions for the farm regular lines use the same format.
                    lblForwardPhy(intRow).Text = "Phy : " & udtLine.intNormalTrioPlan(intRow, 1)
                    lblForwardDF(intRow).Text = "DF : " & udtLine.intNormalTrioPlan(intRow, 2)
                    lblForwardOF(intRow).Text = "OF : " & udtLine.intNormalTrioPlan(intRow, 3)
                    lblForwardTimePCT(intRow).Text = "Time % : " & udtLine.intNormalTrioTime(intRow)
                    ' The farm defense captions repeat the duo plan values.
                    lblDefensePhy(intRow).Text = "Phy : " & udtLine.intNormalDuoPlan(intRow, 1)
                    lblDefenseDF(intRow).Text = "DF : " & udtLine.intNormalDuoPlan(intRow, 2)
                    lblDefenseOF(intRow).Text = "OF : " & udtLine.intNormalDuoPlan(intRow, 3)
                    lblDefenseTimePCT(intRow).Text = "Time % : " & udtLine.intNormalDuoTime(intRow)
                Next intRow

                ' Farm rows 1 and 2 fill TabPage2 through TabPage5 in one pass, as in the pro
                ' branch.
                For intRow As Short = 1 To 2
                    If udtLine.intPPTrio(intRow, 1) <> 0 Then
                        lblPPC(intRow).Text = udtPlayer(udtLine.intPPTrio(intRow, 1)).strName
                    Else
                        lblPPC(intRow).Text = ""
                    End If
                    ' Column 2 of the farm intPPTrio goes to lblPPLW.
                    If udtLine.intPPTrio(intRow, 2) <> 0 Then
                        lblPPLW(intRow).Text = udtPlayer(udtLine.intPPTrio(intRow, 2)).strName
                    Else
                        lblPPLW(intRow).Text = ""
                    End If
                    If udtLine.intPPTrio(intRow, 3) <> 0 Then
                        lblPPRW(intRow).Text = udtPlayer(udtLine.intPPTrio(intRow, 3)).strName
                    Else
                        lblPPRW(intRow).Text = ""
                    End If

                    ' The farm intPPDuo columns fill the TabPage2 defense labels.
                    If udtLine.intPPDuo(intRow, 1) <> 0 Then
                        lblPPDefense1(intRow).Text = udtPlayer(udtLine.intPPDuo(intRow, 1)).strName
                    Else
                        lblPPDefense1(intRow).Text = ""
                    End If
                    If udtLine.intPPDuo(intRow, 2) <> 0 Then
                        lblPPDefense2(intRow).Text = udtPlayer(udtLine.intPPDuo(intRow, 2)).strName
                    Else
                        lblPPDefense2(intRow).Text = ""
                    End If

                    ' The farm values for the TabPage2 bars.
                    hscPPPhy(intRow).Value = udtLine.intPPTrioPlan(intRow, 1)
                    hscPPDF(intRow).Value = udtLine.intPPTrioPlan(intRow, 2)
                    hscPPOF(intRow).Value = udtLine.intPPTrioPlan(intRow, 3)
                    hscPPTimePCT(intRow).Value = udtLine.intPPTrioTime(intRow)
                    hscPPDefensePhy(intRow).Value = udtLine.intPPDuoPlan(intRow, 1)
                    hscPPDefenseDF(intRow).Value = udtLine.intPPDuoPlan(intRow, 2)
                    hscPPDefenseOF(intRow).Value = udtLine.intPPDuoPlan(intRow, 3)
                    hscPPDefenseTimePCT(intRow).Value = udtLine.intPPDuoTime(intRow)

                    ' The farm captions for TabPage2.
                    lblPPPhy(intRow).Text = "Phy : " & udtLine.intPPTrioPlan(intRow, 1)
                    lblPPDF(intRow).Text = "DF : " & udtLine.intPPTrioPlan(intRow, 2)
                    lblPPOF(intRow).Text = "OF : " & udtLine.intPPTrioPlan(intRow, 3)
                    lblPPTimePCT(intRow).Text = "Time % : " & udtLine.intPPTrioTime(intRow)
                    lblPPDefensePhy(intRow).Text = "Phy : " & udtLine.intPPDuoPlan(intRow, 1)
                    lblPPDefenseDF(intRow).Text = "DF : " & udtLine.intPPDuoPlan(intRow, 2)
                    lblPPDefenseOF(intRow).Text = "OF : " & udtLine.intPPDuoPlan(intRow, 3)
                    lblPPDefenseTimePCT(intRow).Text = "Time % : " & udtLine.intPPDuoTime(intRow)


                    ' As in the pro branch, only the first two int44Trio columns are shown.
                    If udtLine.int44Trio(intRow, 1) <> 0 Then
                        lbl44F1(intRow).Text = udtPlayer(udtLine.int44Trio(intRow, 1)).strName
                    Else
                        lbl44F1(intRow).Text = ""
                    End If

                    If udtLine.int44Trio(intRow, 2) <> 0 Then
                        lbl44F2(intRow).Text = udtPlayer(udtLine.int44Trio(intRow, 2)).strName
                    Else
                        lbl44F2(intRow).Text = ""
                    End If

                    ' Farm int44Duo columns 1 and 2 fill the TabPage3 defense labels.
                    If udtLine.int44Duo(intRow, 1) <> 0 Then
                        lbl44Defense1(intRow).Text = udtPlayer(udtLine.int44Duo(intRow, 1)).strName
                    Else
                        lbl44Defense1(intRow).Text = ""
                    End If
                    If udtLine.int44Duo(intRow, 2) <> 0 Then
                        lbl44Defense2(intRow).Text = udtPlayer(udtLine.int44Duo(intRow, 2)).strName
                    Else
                        lbl44Defense2(intRow).Text = ""
                    End If

                    ' The farm values for the TabPage3 bars.
                    hsc44Phy(intRow).Value = udtLine.int44TrioPlan(intRow, 1)
                    hsc44DF(intRow).Value = udtLine.int44TrioPlan(intRow, 2)
                    hsc44OF(intRow).Value = udtLine.int44TrioPlan(intRow, 3)
                    hsc44TimePCT(intRow).Value = udtLine.int44TrioTime(intRow)
                    hsc44DefensePhy(intRow).Value = udtLine.int44DuoPlan(intRow, 1)
                    hsc44DefenseDF(intRow).Value = udtLine.int44DuoPlan(intRow, 2)
                    hsc44DefenseOF(intRow).Value = udtLine.int44DuoPlan(intRow, 3)
                    hsc44DefenseTimePCT(intRow).Value = udtLine.int44DuoTime(intRow)

                    ' The farm captions for TabPage3.
                    lbl44Phy(intRow).Text = "Phy : " & udtLine.int44TrioPlan(intRow, 1)
                    lbl44DF(intRow).Text = "DF : " & udtLine.int44TrioPlan(intRow, 2)
                    lbl44OF(intRow).Text = "OF : " & udtLine.int44TrioPlan(intRow, 3)
                    lbl44TimePCT(intRow).Text = "Time % : " & udtLine.int44TrioTime(intRow)
                    lbl44DefensePhy(intRow).Text = "Phy : " & udtLine.int44DuoPlan(intRow, 1)
                    lbl44DefenseDF(intRow).Text = "DF : " & udtLine.int44DuoPlan(intRow, 2)
                    lbl44DefenseOF(intRow).Text = "OF : " & udtLine.int44DuoPlan(intRow, 3)
                    lbl44DefenseTimePCT(intRow).Text = "Time % : " & udtLine.int44DuoTime(intRow)

                    ' intPKTrio columns 1 and 2 from the farm record.
                    If udtLine.intPKTrio(intRow, 1) <> 0 Then
                        lblPKF1(intRow).Text = udtPlayer(udtLine.intPKTrio(intRow, 1)).strName
                    Else
                        lblPKF1(intRow).Text = ""
                    End If
                    If udtLine.intPKTrio(intRow, 2) <> 0 Then
                        lblPKF2(intRow).Text = udtPlayer(udtLine.intPKTrio(intRow, 2)).strName
                    Else
                        lblPKF2(intRow).Text = ""
                    End If

                    ' The farm intPKDuo columns fill the TabPage4 defense labels.
                    If udtLine.intPKDuo(intRow, 1) <> 0 Then
                        lblPKDefense1(intRow).Text = udtPlayer(udtLine.intPKDuo(intRow, 1)).strName
                    Else
                        lblPKDefense1(intRow).Text = ""
                    End If
                    If udtLine.intPKDuo(intRow, 2) <> 0 Then
                        lblPKDefense2(intRow).Text = udtPlayer(udtLine.intPKDuo(intRow, 2)).strName
                    Else
                        lblPKDefense2(intRow).Text = ""
                    End If

                    ' The farm values for the TabPage4 bars.
                    hscPKPhy(intRow).Value = udtLine.intPKTrioPlan(intRow, 1)
                    hscPKDF(intRow).Value = udtLine.intPKTrioPlan(intRow, 2)
                    hscPKOF(intRow).Value = udtLine.intPKTrioPlan(intRow, 3)
                    hscPKTimePCT(intRow).Value = udtLine.intPKTrioTime(intRow)
                    hscPKDefensePhy(intRow).Value = udtLine.intPKDuoPlan(intRow, 1)
                    hscPKDefenseDF(intRow).Value = udtLine.intPKDuoPlan(intRow, 2)
                    hscPKDefenseOF(intRow).Value = udtLine.intPKDuoPlan(intRow, 3)
                    hscPKDefenseTimePCT(intRow).Value = udtLine.intPKDuoTime(intRow)

                    ' The farm captions for TabPage4.
                    lblPKPhy(intRow).Text = "Phy : " & udtLine.intPKTrioPlan(intRow, 1)
                    lblPKDF(intRow).Text = "DF : " & udtLine.intPKTrioPlan(intRow, 2)
                    lblPKOF(intRow).Text = "OF : " & udtLine.intPKTrioPlan(intRow, 3)
                    lblPKTimePCT(intRow).Text = "Time % : " & udtLine.intPKTrioTime(intRow)
                    lblPKDefensePhy(intRow).Text = "Phy : " & udtLine.intPKDuoPlan(intRow, 1)
                    lblPKDefenseDF(intRow).Text = "DF : " & udtLine.intPKDuoPlan(intRow, 2)
                    lblPKDefenseOF(intRow).Text = "OF : " & udtLine.intPKDuoPlan(intRow, 3)
                    lblPKDefenseTimePCT(intRow).Text = "Time % : " & udtLine.intPKDuoTime(intRow)


                    ' One farm forward per row on TabPage5.
                    If udtLine.intPK3Trio(intRow, 1) <> 0 Then
                        lblPK3F(intRow).Text = udtPlayer(udtLine.intPK3Trio(intRow, 1)).strName
                    Else
                        lblPK3F(intRow).Text = ""
                    End If

                    ' The farm intPK3Duo columns fill the TabPage5 defense labels.
                    If udtLine.intPK3Duo(intRow, 1) <> 0 Then
                        lblPK3Defense1(intRow).Text = udtPlayer(udtLine.intPK3Duo(intRow, 1)).strName
                    Else
                        lblPK3Defense1(intRow).Text = ""
                    End If
                    If udtLine.intPK3Duo(intRow, 2) <> 0 Then
                        lblPK3Defense2(intRow).Text = udtPlayer(udtLine.intPK3Duo(intRow, 2)).strName
                    Else
                        lblPK3Defense2(intRow).Text = ""
                    End If

                    ' The farm values for the TabPage5 bars, with all three plan columns.
                    hscPK3Phy(intRow).Value = udtLine.intPK3TrioPlan(intRow, 1)
                    hscPK3DF(intRow).Value = udtLine.intPK3TrioPlan(intRow, 2)
                    hscPK3OF(intRow).Value = udtLine.intPK3TrioPlan(intRow, 3)
                    hscPK3TimePCT(intRow).Value = udtLine.intPK3TrioTime(intRow)
                    hscPK3DefensePhy(intRow).Value = udtLine.intPK3DuoPlan(intRow, 1)
                    hscPK3DefenseDF(intRow).Value = udtLine.intPK3DuoPlan(intRow, 2)
                    hscPK3DefenseOF(intRow).Value = udtLine.intPK3DuoPlan(intRow, 3)
                    hscPK3DefenseTimePCT(intRow).Value = udtLine.intPK3DuoTime(intRow)

                    ' The farm captions for TabPage5 finish the row.
                    lblPK3Phy(intRow).Text = "Phy : " & udtLine.intPK3TrioPlan(intRow, 1)
                    lblPK3DF(intRow).Text = "DF : " & udtLine.intPK3TrioPlan(intRow, 2)
                    lblPK3OF(intRow).Text = "OF : " & udtLine.intPK3TrioPlan(intRow, 3)
                    lblPK3TimePCT(intRow).Text = "Time % : " & udtLine.intPK3TrioTime(intRow)
                    lblPK3DefensePhy(intRow).Text = "Phy : " & udtLine.intPK3DuoPlan(intRow, 1)
                    lblPK3DefenseDF(intRow).Text = "DF : " & udtLine.intPK3DuoPlan(intRow, 2)
                    lblPK3DefenseOF(intRow).Text = "OF : " & udtLine.intPK3DuoPlan(intRow, 3)
                    lblPK3DefenseTimePCT(intRow).Text = "Time % : " & udtLine.intPK3DuoTime(intRow)
                Next intRow

                ' Farm goalie ids also index udtGoaler, and zero gives a blank label.
                If udtLine.intStartGoaler <> 0 Then
                    lblStartGoaler.Text = udtGoaler(udtLine.intStartGoaler).strName
                Else
                    lblStartGoaler.Text = ""
                End If
                ' The farm backup goalie uses the same lookup and blank rule.
                If udtLine.intBackUpGoaler <> 0 Then
                    lblBackupGoaler.Text = udtGoaler(udtLine.intBackUpGoaler).strName
                Else
                    lblBackupGoaler.Text = ""
                End If
                ' The farm third goalie follows the same pattern.
                If udtLine.intThirdGoaler <> 0 Then
                    lblThirdGoaler.Text = udtGoaler(udtLine.intThirdGoaler).strName
                Else
                    lblThirdGoaler.Text = ""
                End If

                ' The farm coach values use the intCoach(group, row) layout, like the pro ones,
                ' and feed the same hscStats and lblStats arrays.
                For intRow As Short = 0 To 2
                    hscStats0(intRow).Value = udtLine.intCoach(0, intRow)
                    hscStats1(intRow).Value = udtLine.intCoach(1, intRow)
                    hscStats2(intRow).Value = udtLine.intCoach(2, intRow)
                    hscStats3(intRow).Value = udtLine.intCoach(3, intRow)
                    hscStats4(intRow).Value = udtLine.intCoach(4, intRow)
                    ' The row prefix is chosen exactly as in the pro branch.
                    Dim strText As String = ""
                    If intRow = 0 Then
                        strText = "Phy : "
                    ElseIf intRow = 1 Then
                        strText = "DF : "
                    ElseIf intRow = 2 Then
                        strText = "OF : "
                    Else
                        GeneralError()
                    End If
                    ' Each farm caption pairs that prefix with the intCoach value for its group
                    ' and row.
                    lblStats0(intRow).Text = strText & udtLine.intCoach(0, intRow)
                    lblStats1(intRow).Text = strText & udtLine.intCoach(1, intRow)
                    lblStats2(intRow).Text = strText & udtLine.intCoach(2, intRow)
                    lblStats3(intRow).Text = strText & udtLine.intCoach(3, intRow)
                    lblStats4(intRow).Text = strText & udtLine.intCoach(4, intRow)
                Next intRow

                ' The farm coach goals are converted to text the same way.
                txtCoachGoal0.Text = udtLine.intCoachGoal(0)
                txtCoachGoal1.Text = udtLine.intCoachGoal(1)
                txtCoachGoal3.Text = udtLine.intCoachGoal(3)
                txtCoachGoal4.Text = udtLine.intCoachGoal(4)

                ' The farm goalie-pull fields fall back to the same udtLeague fields the pro
                ' branch uses.
                If udtLine.intPullGoalerMinPct <> 0 Then
                    txtPullGoalerMinPct.Text = udtLine.intPullGoalerMinPct
                Else
                    udtLine.intPullGoalerMinPct = udtLeague.intPullGoalerMinPct
                    txtPullGoalerMinPct.Text = udtLeague.intPullGoalerMinPct
                End If
                ' A farm goal minimum of zero is replaced by udtLeague.intPullGoalerMinGoal.
                If udtLine.intPullGoalerMinGoal <> 0 Then
                    txtPullGoalerMinGoal.Text = udtLine.intPullGoalerMinGoal
                Else
                    udtLine.intPullGoalerMinGoal = udtLeague.intPullGoalerMinGoal
                    txtPullGoalerMinGoal.Text = udtLeague.intPullGoalerMinGoal
                End If
                ' A farm removal second of zero is replaced by udtLeague.intRemoveGoaliesSecond.
                If udtLine.intRemoveGoaliesSecond <> 0 Then
                    txtRemoveGoaliesSecond.Text = udtLine.intRemoveGoaliesSecond
                Else
                    udtLine.intRemoveGoaliesSecond = udtLeague.intRemoveGoaliesSecond
                    txtRemoveGoaliesSecond.Text = udtLeague.intRemoveGoaliesSecond
                End If

                ' Both branches end by clearing lblPlaying.
                lblPlaying.Text = ""
            End If
            ' Variable.booLoad goes back to False only after every control is filled. For the
            ' whole fill, including any ValueChanged events raised by the scroll bar assignments,
            ' code that reads the flag sees a load in progress.
            Variable.booLoad = False
        Catch ex As Exception
            ' The flag is also cleared on failure, before CatchError runs, so an exception
            ' part-way through does not leave it set to True.
            Variable.booLoad = False
            ' CatchError receives the exception. Place neither rethrows it nor retries, so the
            ' caller gets no signal that the form was only partly filled.
            CatchError(ex)
        End Try
    End Sub
End Class
