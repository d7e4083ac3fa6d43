''' <summary>
''' Drives profile files through the File menu: creating them, closing and reloading them, refusing
''' empty or taken names, and saving a played session when the table closes so that Lifetime
''' Statistics shows it after the next start. Every profile gets a unique GUID name, and its file is
''' deleted at the end of the test. The trial's Demo profile is checked to gain no session line.
''' </summary>
Public Class ProfileTests

    <Fact>
    Public Sub CreatedProfileLoads()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim strName As String = "P" & Guid.NewGuid.ToString("N")
        Dim strFile As String = CreateProfile(frm, strName)
        Assert.Equal(strName, frm.txtCurrentProfile.Text)
        ' The first line of a profile file is the file's own full path.
        Assert.Equal(strFile, IO.File.ReadAllLines(strFile)(0))

        ' The profile is closed and then loaded by name, which proves its data is read back from
        ' the file; Statistics is enabled again afterwards.
        frm.mnuCloseProfile.PerformClick()
        LoadProfile(frm, strName)
        Assert.Equal(strName, frm.txtCurrentProfile.Text)
        Assert.True(frm.mnuStatistics.Enabled)
        frm.Close()
        IO.File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub CreateProfileRefusesAnEmptyOrTakenName()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim strName As String = "P" & Guid.NewGuid.ToString("N")
        Dim strFile As String = CreateProfile(frm, strName)
        ' A marker line, checked at the end, shows that a refused create left the existing file
        ' untouched.
        IO.File.AppendAllText(strFile, "kept" & Environment.NewLine)
        frm.mnuCloseProfile.PerformClick()
        ' Counts the profile files before the attempts, so any file made by a refused name would
        ' change the count.
        Dim iFiles As Integer = IO.Directory.GetFiles(IO.Path.GetDirectoryName(strFile), "*.bjltc").Length

        For Each strTry As String In {"", strName}
            Dim texts As List(Of String) = WithDialogs(AddressOf frm.mnuCreateProfile.PerformClick,
                        Sub(f)
                            CType(f, frmCreateProfile).txtPlayerName.Text = strTry
                            ' Create opens a message box as the second dialog. WithDialogs records
                            ' its text as texts(1) and closes it because no handler is left, and
                            ' then Cancel closes the create form.
                            CType(f, frmCreateProfile).btnCreate.PerformClick()
                            CType(f, frmCreateProfile).btnCancel.PerformClick()
                        End Sub)
            Assert.Equal(If(strTry = "", "You must enter a profile name", "A profile with that name already exists"), texts(1))
        Next
        ' Neither refused try loads a profile.
        Assert.Equal("No Profile Currently Loaded", frm.txtCurrentProfile.Text)
        Assert.Equal(iFiles, IO.Directory.GetFiles(IO.Path.GetDirectoryName(strFile), "*.bjltc").Length)
        Assert.Equal("kept", IO.File.ReadAllLines(strFile)(1))
        frm.Close()
        IO.File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub ClosedTableSavesTheSessionForLifetimeStatistics()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim strName As String = "P" & Guid.NewGuid.ToString("N")
        Dim strFile As String = CreateProfile(frm, strName)
        ClickChip(frm)
        'Player 10 and 9, dealer 9 and 8: a $5 win
        DealFrom(frm, 17, 21, 22, 25)
        frm.btnStand.PerformClick()
        ' Closing the table is what appends the session line to the profile file, and the whole
        ' line is compared.
        frm.Close()
        Assert.Equal("SessionStats¡1¡1¡0¡0¡0¡0¡0¡0¡5¡5¡100", IO.File.ReadAllLines(strFile)(1))

        'The saved session in Lifetime Statistics, with the profile loaded on the next start
        frm = StartTable()
        BuyFullVersion(frm)
        ' A fresh table starts with no profile, so the one played above is loaded by name.
        LoadProfile(frm, strName)
        Dim strShown As String = ""
        WithDialogs(AddressOf frm.mnuStatistics.PerformClick,
                    Sub(f)
                        Dim frmStats As frmStatistics = CType(f, frmStatistics)
                        strShown = frmStats.lblLifetimeSessionsPlayed.Text & " " & frmStats.lblLifetimeHandsWon.Text & " " & frmStats.lblLifetimeGainLoss.Text
                        f.Close()
                    End Sub)
        ' These are one session, one hand won and a $5.00 gain, which matches the session saved
        ' above.
        Assert.Equal("1 1 $5.00", strShown)
        frm.Close()
        IO.File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub TrialSavesNoSession()
        Dim frm As frmMain = StartTable()
        ' Without a purchase, LoadProfile with no name loads the trial's Demo profile.
        LoadProfile(frm)
        Dim strDemo As String = CStr(GetField(frm, "strProfileFileName"))
        ClickChip(frm)
        DealFrom(frm, 17, 21, 22, 25)
        frm.btnStand.PerformClick()
        frm.Close()
        ' The Demo file still holds only its path line, so the trial's session was not saved.
        Assert.Single(IO.File.ReadAllLines(strDemo))
    End Sub

End Class
