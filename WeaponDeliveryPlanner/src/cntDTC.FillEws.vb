' Copies the settings held in fclsMain.CampEWS into this control's check boxes, masked text boxes
' and combo boxes. FillEWS reads four flags, two bingo values, six Program entries and two
' selection indices. Each Program entry fills one numbered row of chaff boxes, flare boxes and a
' comment box, and also writes its comment to the matching strEws field of fclsMain.cntDataCard.
' Each row has its own Try block, so a failure while reading one entry resets only that row.
' Nothing happens until this control and fclsMain both have blnLoaded set to True.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    Public Sub FillEWS()

        ' Or evaluates both sides, so fclsMain.blnLoaded is read even when this control is not
        ' loaded. Returning here leaves every control exactly as it was.
        If blnLoaded = False Or fclsMain.blnLoaded = False Then
            Exit Sub
        End If

        ' Each Boolean flag maps to Checked or Unchecked only; the Indeterminate state is never
        ' set here.
        If fclsMain.CampEWS.Reqjam = True Then
            chbREQJAM.CheckState = CheckState.Checked
        Else
            chbREQJAM.CheckState = CheckState.Unchecked
        End If

        If fclsMain.CampEWS.Reqctr = True Then
            chbREQCTR.CheckState = CheckState.Checked
        Else
            chbREQCTR.CheckState = CheckState.Unchecked
        End If

        If fclsMain.CampEWS.Bingo = True Then
            chbBingo.CheckState = CheckState.Checked
        Else
            chbBingo.CheckState = CheckState.Unchecked
        End If

        If fclsMain.CampEWS.Fdbk = True Then
            chbFeedback.CheckState = CheckState.Checked
        Else
            chbFeedback.CheckState = CheckState.Unchecked
        End If

        ' These values are assigned as they are, with no scaling, unlike the interval fields
        ' below.
        mxtBingo_Flare.Text = fclsMain.CampEWS.FlareBingo
        mxtBingo_Chaff.Text = fclsMain.CampEWS.ChaffBingo

        Try
            ' A Program array that is Nothing or shorter than six is resized to six, so indexes 0
            ' through 5 exist for all six rows. For example, a three-entry array becomes six, and
            ' its first three entries are kept.
            If IsNothing(fclsMain.CampEWS.Program) = True OrElse fclsMain.CampEWS.Program.Length < 6 Then
                ' The resize runs inside the first row's Try. If it throws, row 1 is reset, and
                ' the later rows still read whatever array is there.
                Array.Resize(fclsMain.CampEWS.Program, 6)
            End If

            mxtBQ_C1.Text = fclsMain.CampEWS.Program(0).ChaffBQ
            ' Interval fields are stored in thousandths and shown as units with three decimals. A
            ' stored 250 becomes 0.25, which displays as "0.250". A stored 1500 displays as
            ' "1.500".
            mxtBI_C1.Text = Format((fclsMain.CampEWS.Program(0).ChaffBI / 1000), "#0.000")
            mxtSQ_C1.Text = fclsMain.CampEWS.Program(0).ChaffSQ
            mxtSI_C1.Text = Format((fclsMain.CampEWS.Program(0).ChaffSI / 1000), "#0.000")

            mxtBQ_F1.Text = fclsMain.CampEWS.Program(0).FlareBQ
            mxtBI_F1.Text = Format((fclsMain.CampEWS.Program(0).FlareBI / 1000), "#0.000")
            mxtSQ_F1.Text = fclsMain.CampEWS.Program(0).FlareSQ
            mxtSI_F1.Text = Format((fclsMain.CampEWS.Program(0).FlareSI / 1000), "#0.000")

            txtComment1.Text = fclsMain.CampEWS.Program(0).Comment
            ' This keeps cntDataCard's copy of the comment the same as the one shown here. If the
            ' row cannot be read, both are cleared.
            fclsMain.cntDataCard.strEws1 = fclsMain.CampEWS.Program(0).Comment

        Catch ex As Exception
            ' The integer 0 is converted to the text "0", so a reset interval box shows "0" rather
            ' than "0.000".
            mxtBQ_C1.Text = 0
            mxtBI_C1.Text = 0
            mxtSQ_C1.Text = 0
            mxtSI_C1.Text = 0

            mxtBQ_F1.Text = 0
            mxtBI_F1.Text = 0
            mxtSQ_F1.Text = 0
            mxtSI_F1.Text = 0

            ' Clearing strEws1 together with the box keeps cntDataCard matching this row, even
            ' after a failed read.
            txtComment1.Text = ""
            fclsMain.cntDataCard.strEws1 = ""
        End Try

        ' Row 2 reads Program(1). Its outcome does not depend on whether row 1 succeeded, and it
        ' relies on the resize done before row 1.
        Try

            ' Quantity fields are assigned without formatting; only the interval fields are
            ' divided and formatted.
            mxtBQ_C2.Text = fclsMain.CampEWS.Program(1).ChaffBQ
            mxtBI_C2.Text = Format((fclsMain.CampEWS.Program(1).ChaffBI / 1000), "#0.000")
            mxtSQ_C2.Text = fclsMain.CampEWS.Program(1).ChaffSQ
            mxtSI_C2.Text = Format((fclsMain.CampEWS.Program(1).ChaffSI / 1000), "#0.000")

            mxtBQ_F2.Text = fclsMain.CampEWS.Program(1).FlareBQ
            mxtBI_F2.Text = Format((fclsMain.CampEWS.Program(1).FlareBI / 1000), "#0.000")
            mxtSQ_F2.Text = fclsMain.CampEWS.Program(1).FlareSQ
            mxtSI_F2.Text = Format((fclsMain.CampEWS.Program(1).FlareSI / 1000), "#0.000")

            txtComment2.Text = fclsMain.CampEWS.Program(1).Comment
            fclsMain.cntDataCard.strEws2 = fclsMain.CampEWS.Program(1).Comment

        Catch ex As Exception
            mxtBQ_C2.Text = 0
            mxtBI_C2.Text = 0
            mxtSQ_C2.Text = 0
            mxtSI_C2.Text = 0

            mxtBQ_F2.Text = 0
            mxtBI_F2.Text = 0
            mxtSQ_F2.Text = 0
            mxtSI_F2.Text = 0

            txtComment2.Text = ""
            fclsMain.cntDataCard.strEws2 = ""
        End Try

        ' Row 3 follows the same pattern using Program(2). Its comment is copied to strEws3.
        Try

            mxtBQ_C3.Text = fclsMain.CampEWS.Program(2).ChaffBQ
            mxtBI_C3.Text = Format((fclsMain.CampEWS.Program(2).ChaffBI / 1000), "#0.000")
            mxtSQ_C3.Text = fclsMain.CampEWS.Program(2).ChaffSQ
            mxtSI_C3.Text = Format((fclsMain.CampEWS.Program(2).ChaffSI / 1000), "#0.000")

            mxtBQ_F3.Text = fclsMain.CampEWS.Program(2).FlareBQ
            mxtBI_F3.Text = Format((fclsMain.CampEWS.Program(2).FlareBI / 1000), "#0.000")
            mxtSQ_F3.Text = fclsMain.CampEWS.Program(2).FlareSQ
            mxtSI_F3.Text = Format((fclsMain.CampEWS.Program(2).FlareSI / 1000), "#0.000")

            txtComment3.Text = fclsMain.CampEWS.Program(2).Comment
            fclsMain.cntDataCard.strEws3 = fclsMain.CampEWS.Program(2).Comment

        Catch ex As Exception
            mxtBQ_C3.Text = 0
            mxtBI_C3.Text = 0
            mxtSQ_C3.Text = 0
            mxtSI_C3.Text = 0

            mxtBQ_F3.Text = 0
            mxtBI_F3.Text = 0
            mxtSQ_F3.Text = 0
            mxtSI_F3.Text = 0

            txtComment3.Text = ""
            fclsMain.cntDataCard.strEws3 = ""
        End Try

        ' Row 4 uses Program(3). On failure it clears strEws4 as well as its own boxes.
        Try

            mxtBQ_C4.Text = fclsMain.CampEWS.Program(3).ChaffBQ
            mxtBI_C4.Text = Format((fclsMain.CampEWS.Program(3).ChaffBI / 1000), "#0.000")
            mxtSQ_C4.Text = fclsMain.CampEWS.Program(3).ChaffSQ
            mxtSI_C4.Text = Format((fclsMain.CampEWS.Program(3).ChaffSI / 1000), "#0.000")

            mxtBQ_F4.Text = fclsMain.CampEWS.Program(3).FlareBQ
            mxtBI_F4.Text = Format((fclsMain.CampEWS.Program(3).FlareBI / 1000), "#0.000")
            mxtSQ_F4.Text = fclsMain.CampEWS.Program(3).FlareSQ
            mxtSI_F4.Text = Format((fclsMain.CampEWS.Program(3).FlareSI / 1000), "#0.000")

            txtComment4.Text = fclsMain.CampEWS.Program(3).Comment
            fclsMain.cntDataCard.strEws4 = fclsMain.CampEWS.Program(3).Comment

        Catch ex As Exception
            mxtBQ_C4.Text = 0
            mxtBI_C4.Text = 0
            mxtSQ_C4.Text = 0
            mxtSI_C4.Text = 0

            mxtBQ_F4.Text = 0
            mxtBI_F4.Text = 0
            mxtSQ_F4.Text = 0
            mxtSI_F4.Text = 0

            txtComment4.Text = ""
            fclsMain.cntDataCard.strEws4 = ""

        End Try

        ' Row 5 uses Program(4), with the same scaling and the same reset on failure.
        Try

            mxtBQ_C5.Text = fclsMain.CampEWS.Program(4).ChaffBQ
            mxtBI_C5.Text = Format((fclsMain.CampEWS.Program(4).ChaffBI / 1000), "#0.000")
            mxtSQ_C5.Text = fclsMain.CampEWS.Program(4).ChaffSQ
            mxtSI_C5.Text = Format((fclsMain.CampEWS.Program(4).ChaffSI / 1000), "#0.000")

            mxtBQ_F5.Text = fclsMain.CampEWS.Program(4).FlareBQ
            mxtBI_F5.Text = Format((fclsMain.CampEWS.Program(4).FlareBI / 1000), "#0.000")
            mxtSQ_F5.Text = fclsMain.CampEWS.Program(4).FlareSQ
            mxtSI_F5.Text = Format((fclsMain.CampEWS.Program(4).FlareSI / 1000), "#0.000")

            txtComment5.Text = fclsMain.CampEWS.Program(4).Comment
            fclsMain.cntDataCard.strEws5 = fclsMain.CampEWS.Program(4).Comment

        Catch ex As Exception
            mxtBQ_C5.Text = 0
            mxtBI_C5.Text = 0
            mxtSQ_C5.Text = 0
            mxtSI_C5.Text = 0

            mxtBQ_F5.Text = 0
            mxtBI_F5.Text = 0
            mxtSQ_F5.Text = 0
            mxtSI_F5.Text = 0

            txtComment5.Text = ""
            fclsMain.cntDataCard.strEws5 = ""
        End Try

        ' Row 6 uses Program(5), the last index that the earlier resize guarantees.
        Try
            mxtBQ_C6.Text = fclsMain.CampEWS.Program(5).ChaffBQ
            mxtBI_C6.Text = Format((fclsMain.CampEWS.Program(5).ChaffBI / 1000), "#0.000")
            mxtSQ_C6.Text = fclsMain.CampEWS.Program(5).ChaffSQ
            mxtSI_C6.Text = Format((fclsMain.CampEWS.Program(5).ChaffSI / 1000), "#0.000")

            mxtBQ_F6.Text = fclsMain.CampEWS.Program(5).FlareBQ
            mxtBI_F6.Text = Format((fclsMain.CampEWS.Program(5).FlareBI / 1000), "#0.000")
            mxtSQ_F6.Text = fclsMain.CampEWS.Program(5).FlareSQ
            mxtSI_F6.Text = Format((fclsMain.CampEWS.Program(5).FlareSI / 1000), "#0.000")

            txtComment6.Text = fclsMain.CampEWS.Program(5).Comment
            fclsMain.cntDataCard.strEws6 = fclsMain.CampEWS.Program(5).Comment

        Catch ex As Exception
            ' These resets match the earlier rows: numeric boxes show "0", and both the comment
            ' box and strEws6 become empty.
            mxtBQ_C6.Text = 0
            mxtBI_C6.Text = 0
            mxtSQ_C6.Text = 0
            mxtSI_C6.Text = 0

            mxtBQ_F6.Text = 0
            mxtBI_F6.Text = 0
            mxtSQ_F6.Text = 0
            mxtSI_F6.Text = 0

            txtComment6.Text = ""
            fclsMain.cntDataCard.strEws6 = ""
        End Try


        ' A stored index at or past the end of the list falls back to the first item. With three
        ' modes, ModeSelection 2 is used as is, and ModeSelection 5 selects index 0.
        If fclsMain.CampEWS.ModeSelection < cboMode.Items.Count Then
            cboMode.SelectedIndex = fclsMain.CampEWS.ModeSelection
        Else
            cboMode.SelectedIndex = 0
        End If
        ' The program selection is checked against cboProgram's item count in the same way.
        ' Setting SelectedIndex raises the combo box's SelectedIndexChanged event.
        If fclsMain.CampEWS.NumberSelection < cboProgram.Items.Count Then
            cboProgram.SelectedIndex = fclsMain.CampEWS.NumberSelection
        Else
            cboProgram.SelectedIndex = 0
        End If
    End Sub

End Class
