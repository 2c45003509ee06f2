' Fills the data card's briefing page from a briefing INI file: every value comes from the
' "Briefing" section of the file passed to LoadBriefingCard and is written straight into a label
' or text box. The main form shows a wait cursor during the load. The main form records the file
' path only after all fields are filled, so that path names the last file whose load ran to the
' end.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' fName is the INI file path. Each key read from it overwrites its matching control, so a
    ''' second call replaces the whole card instead of adding to it.
    ''' </summary>
    Public Sub LoadBriefingCard(ByVal fName As String)

        ' This is set on fclsMain, so the wait cursor shows over the whole main window, not only
        ' over this control.
        fclsMain.Cursor = Cursors.WaitCursor

        ' One clsIni instance serves every read, and each call passes the file, section and key
        ' explicitly.
        Dim objINI As New clsIni

        lblBrfMission.Text = objINI.INIRead(fName, "Briefing", "MissionName")
        lblBrfPackage.Text = objINI.INIRead(fName, "Briefing", "Package")
        lblBrfCallsign.Text = objINI.INIRead(fName, "Briefing", "Callsign")
        lblBrfAirbase.Text = objINI.INIRead(fName, "Briefing", "Airbase")
        lblBrfAircraft.Text = objINI.INIRead(fName, "Briefing", "Aircraft")
        ' The key and control names differ here: key Squadron feeds lblBrfSquad.
        lblBrfSquad.Text = objINI.INIRead(fName, "Briefing", "Squadron")

        txtBrfDescription.Text = objINI.INIRead(fName, "Briefing", "Description")
        txtBrfYourTask.Text = objINI.INIRead(fName, "Briefing", "Task")
        lblBrfTakeOff.Text = objINI.INIRead(fName, "Briefing", "TakeoffTime")
        lblBrfTot.Text = objINI.INIRead(fName, "Briefing", "TOT")
        ' Key YourDescp feeds txtBrfYourDescription.
        txtBrfYourDescription.Text = objINI.INIRead(fName, "Briefing", "YourDescp")

        ' The numbered groups have fixed sizes: five Situation keys, nine Intel, ten Objective and
        ' twelve Notes. Higher-numbered keys in the file are never read. Adding a slot needs both
        ' a new control and a new read line.
        txtBrfSituation1.Text = objINI.INIRead(fName, "Briefing", "Situation1")
        txtBrfSituation2.Text = objINI.INIRead(fName, "Briefing", "Situation2")
        txtBrfSituation3.Text = objINI.INIRead(fName, "Briefing", "Situation3")
        txtBrfSituation4.Text = objINI.INIRead(fName, "Briefing", "Situation4")
        txtBrfSituation5.Text = objINI.INIRead(fName, "Briefing", "Situation5")
        txtBrfIntel1.Text = objINI.INIRead(fName, "Briefing", "Intel1")
        txtBrfIntel2.Text = objINI.INIRead(fName, "Briefing", "Intel2")
        txtBrfIntel3.Text = objINI.INIRead(fName, "Briefing", "Intel3")
        txtBrfIntel4.Text = objINI.INIRead(fName, "Briefing", "Intel4")
        txtBrfIntel5.Text = objINI.INIRead(fName, "Briefing", "Intel5")
        txtBrfIntel6.Text = objINI.INIRead(fName, "Briefing", "Intel6")
        txtBrfIntel7.Text = objINI.INIRead(fName, "Briefing", "Intel7")
        txtBrfIntel8.Text = objINI.INIRead(fName, "Briefing", "Intel8")
        txtBrfIntel9.Text = objINI.INIRead(fName, "Briefing", "Intel9")
        txtBrfObjective1.Text = objINI.INIRead(fName, "Briefing", "Objective1")
        txtBrfObjective2.Text = objINI.INIRead(fName, "Briefing", "Objective2")
        txtBrfObjective3.Text = objINI.INIRead(fName, "Briefing", "Objective3")
        txtBrfObjective4.Text = objINI.INIRead(fName, "Briefing", "Objective4")
        txtBrfObjective5.Text = objINI.INIRead(fName, "Briefing", "Objective5")
        txtBrfObjective6.Text = objINI.INIRead(fName, "Briefing", "Objective6")
        txtBrfObjective7.Text = objINI.INIRead(fName, "Briefing", "Objective7")
        txtBrfObjective8.Text = objINI.INIRead(fName, "Briefing", "Objective8")
        txtBrfObjective9.Text = objINI.INIRead(fName, "Briefing", "Objective9")
        txtBrfObjective10.Text = objINI.INIRead(fName, "Briefing","Objective10")
        txtBrfNotes1.Text = objINI.INIRead(fName, "Briefing", "Notes1")
        txtBrfNotes2.Text = objINI.INIRead(fName, "Briefing", "Notes2")
        txtBrfNotes3.Text = objINI.INIRead(fName, "Briefing", "Notes3")
        txtBrfNotes4.Text = objINI.INIRead(fName, "Briefing", "Notes4")
        txtBrfNotes5.Text = objINI.INIRead(fName, "Briefing", "Notes5")
        txtBrfNotes6.Text = objINI.INIRead(fName, "Briefing", "Notes6")
        txtBrfNotes7.Text = objINI.INIRead(fName, "Briefing", "Notes7")
        txtBrfNotes8.Text = objINI.INIRead(fName, "Briefing", "Notes8")
        txtBrfNotes9.Text = objINI.INIRead(fName, "Briefing", "Notes9")
        txtBrfNotes10.Text = objINI.INIRead(fName, "Briefing", "Notes10")
        txtBrfNotes11.Text = objINI.INIRead(fName, "Briefing", "Notes11")
        txtBrfNotes12.Text = objINI.INIRead(fName, "Briefing", "Notes12")

        ' This is assigned only after every read above has run, so the recorded path always
        ' follows a completed load.
        fclsMain.strLastDataCardFile = fName

        ' The cursor is reset to Arrow, not to whatever cursor was showing before the call.
        fclsMain.Cursor = Cursors.Arrow

    End Sub
End Class
