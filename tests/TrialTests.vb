''' <summary>
''' Covers the trial: ValidateTrial's answers for the trial record file, the Demo profile the trial
''' loads, and Purchase Online unlocking the trial-locked menus only when the store reports a
''' payment. ValidateTrial is called through reflection. It returns 1 for starts 1 to 30 and 2 on
''' the 31st start. It returns 3 once the record's count no longer matches its check value, and also
''' when the first start is 31 days old.
''' </summary>
Public Class TrialTests

    <Fact>
    Public Sub ValidateTrialAnswersByTheTrialRecord()
        Dim frm As frmMain = StartTable()
        'frmMain_Load made the record and counted the first start; a check counts none
        Assert.Equal("1", IO.File.ReadAllLines(TrialRecordFile())(1))
        ' With False the call only checks, so the count on the record's second line stays at 1.
        Assert.Equal(1, Validate(frm, False))
        Assert.Equal("1", IO.File.ReadAllLines(TrialRecordFile())(1))
        ' Starts 2 to 30 each return 1, and the 31st start, below, returns 2.
        For iStart As Integer = 2 To 30
            Assert.Equal(1, Validate(frm, True))
        Next
        Assert.Equal(2, Validate(frm, True))

        'An edited number of starts no longer matches the check value
        Dim strRecord() As String = IO.File.ReadAllLines(TrialRecordFile())
        ' Only the count line is rewritten; the first-start value and the check value stay as they
        ' were.
        IO.File.WriteAllLines(TrialRecordFile(), {strRecord(0), "5", strRecord(2)})
        Assert.Equal(3, Validate(frm, False))

        'A first start older than the trial's days, recorded with the program's own check value
        Dim strFirstStart As String = Date.Now.AddDays(-31).Ticks.ToString
        ' The check value comes from the program's own TrialCheckValue for this start time and a
        ' count of 1, so the record verifies and only its age leads to the 3.
        IO.File.WriteAllLines(TrialRecordFile(), {strFirstStart, "1", CStr(CallHidden(frm, "TrialCheckValue", strFirstStart, "1"))})
        Assert.Equal(3, Validate(frm, False))
        frm.Close()
    End Sub

    <Fact>
    Public Sub TrialLoadsTheDemoProfile()
        Dim strDemo As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "Demo.bjltc")
        ' Deleting the Demo file first means the load below does not start from an existing Demo
        ' file, and the session count shown cannot come from an earlier run.
        IO.File.Delete(strDemo)
        Dim frm As frmMain = StartTable()
        LoadProfile(frm)
        Assert.Equal("Demo", frm.txtCurrentProfile.Text)
        Assert.Equal(strDemo, CStr(GetField(frm, "strProfileFileName")))

        Dim strSessions As String = ""
        WithDialogs(AddressOf frm.mnuStatistics.PerformClick,
                    Sub(f)
                        strSessions = CType(f, frmStatistics).lblLifetimeSessionsPlayed.Text
                        f.Close()
                    End Sub)
        Assert.Equal("0", strSessions)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PurchaseOnlineUnlocksTheFullVersionOnlyWhenPaid()
        Dim frm As frmMain = StartTable()
        ' The store answers unpaid here, so texts(1) is the message box that follows the purchase.
        Dim texts As List(Of String) = WithDialogs(AddressOf frm.mnuPurchaseOnline.PerformClick, Sub(f) CType(f, frmPurchaseOnline).btnPurchase.PerformClick())
        Assert.Equal("The purchase was not completed. You are still using the trial version.", texts(1))
        Assert.All(TrialLocked(frm), Sub(mnu) Assert.False(mnu.Enabled))

        ' BuyFullVersion makes the store answer paid for this one purchase, which calls
        ' RegistrationSuccessful on the open table.
        BuyFullVersion(frm)
        Assert.All(TrialLocked(frm), Sub(mnu) Assert.True(mnu.Enabled))
        frm.Close()
    End Sub

    Private Function Validate(ByVal frm As frmMain, ByVal bNewStart As Boolean) As Integer
        Return CInt(CallHidden(frm, "ValidateTrial", bNewStart))
    End Function

    ''' <summary>
    ''' Lists the 19 menu items that the trial keeps disabled and a paid purchase enables.
    ''' </summary>
    Private Function TrialLocked(ByVal frm As frmMain) As MenuItem()
        Return {frm.mnuLessonsLesson2, frm.mnuLessonsLesson3, frm.mnuLessonsLesson5, frm.mnuLessonsLesson6, frm.mnuLessonsLesson7,
                frm.mnuLessonsLesson8, frm.mnuLessonsLesson9, frm.mnuViewRunningCount, frm.mnuCreateProfile, frm.mnuOpponentsHands,
                frm.mnuTableLimit10, frm.mnuTableLimit25, frm.mnuTableLimit100, frm.mnuTableLimit500,
                frm.mnuBuyIn100, frm.mnuBuyIn200, frm.mnuBuyIn300, frm.mnuBuyIn400, frm.mnuBuyIn500}
    End Function

End Class
