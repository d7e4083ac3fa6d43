''' <summary>
''' Opens lessons from the table's Lessons menu and checks their advice, the mistakes they count,
''' the buttons each one shows, and the history a finished lesson writes to the profile. Each test
''' starts its own table. Every test except the first buys the full version first, because the trial
''' keeps lessons 2 to 9 disabled. The handler given to WithDialogs gets the lesson form when it
''' opens, and the menu click returns once that handler closes the form.
''' </summary>
Public Class LessonTests

    <Fact>
    Public Sub LessonOneCountsAChoiceAgainstTheAdviceAsAMistake()
        ' No purchase is made here because Lesson 1 is not among the menus the trial keeps
        ' disabled.
        Dim frm As frmMain = StartTable()
        Dim strAdvice As String = ""
        Dim strMistakes As String = ""
        WithDialogs(AddressOf frm.mnuLessonsLesson1.PerformClick,
                    Sub(f)
                        ' Lessons 1 to 3 all open as frmLesson1, and each lesson is told apart by
                        ' its title and by the buttons it shows.
                        Dim frmLesson As frmLesson1 = CType(f, frmLesson1)
                        'Deal until a hand asks for a decision (a blackjack needs none)
                        Do
                            frmLesson.btnDeal.PerformClick()
                        Loop Until CInt(GetField(frmLesson, "iSuggestedChoice")) <> 0
                        strAdvice = frmLesson.lblAdvice.Text
                        ' Each branch presses the opposite of the advice, so either way the hand
                        ' counts as one mistake: suggestion 1 is answered with Stand, and any
                        ' other suggestion with Hit.
                        If CInt(GetField(frmLesson, "iSuggestedChoice")) = 1 Then
                            frmLesson.btnStand.PerformClick()
                        Else
                            frmLesson.btnHit.PerformClick()
                        End If
                        strMistakes = frmLesson.txtMistakes.Text
                        frmLesson.Close()
                    End Sub)
        ' The regular expression lets any text stand between the two phrases, so the assertion
        ' does not depend on which hand was dealt.
        Assert.Matches("you should hit if you have .* and stand", strAdvice)
        Assert.Equal("1", strMistakes)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LessonsTwoAndThreeOfferTheirChoices()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim shown As New List(Of String)
        Dim record As Action(Of Form) =
            Sub(f)
                Dim frmLesson As frmLesson1 = CType(f, frmLesson1)
                ' Joins the title with the Visible flags of Double Down, Split and View Strategy
                ' Card, in that order, so the assertion below checks all three at once.
                shown.Add(f.Text & ": " & frmLesson.btnDoubleDown.Visible & " " & frmLesson.btnSplit.Visible & " " & frmLesson.btnViewStrategyCard.Visible)
                f.Close()
            End Sub
        ' The same handler serves both lessons; each WithDialogs call waits for one dialog, and
        ' the handler closes it.
        WithDialogs(AddressOf frm.mnuLessonsLesson2.PerformClick, record)
        WithDialogs(AddressOf frm.mnuLessonsLesson3.PerformClick, record)
        ' Lesson 2 adds only Double Down, while Lesson 3 also shows Split and the strategy card.
        Assert.Equal({"Lesson 2 - Basic Strategy: Double Down: True False False",
                      "Lesson 3 - Basic Strategy: Splitting: True True True"}, shown)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LessonTwoAdvisesStandingOnSoftTwentyAgainstATwo()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim strAdvice As String = ""
        Dim iChoice As Integer = 0
        WithDialogs(AddressOf frm.mnuLessonsLesson2.PerformClick,
                    Sub(f)
                        Dim frmLesson As frmLesson1 = CType(f, frmLesson1)
                        Do
                            ' Deals until a decision hand comes up, so the lesson is waiting for a
                            ' choice before its cards are swapped below.
                            frmLesson.btnDeal.PerformClick()
                        Loop Until CInt(GetField(frmLesson, "iSuggestedChoice")) <> 0
                        'Player ace and nine, dealer showing a two
                        SetField(frmLesson, "iPlayer1Cards", New Integer() {1, 21, -1, -1, -1, -1, -1, -1, -1, -1})
                        ' The unused slots of both ten-slot arrays are filled with -1.
                        SetField(frmLesson, "iDealerCards", New Integer() {17, 49, -1, -1, -1, -1, -1, -1, -1, -1})
                        ' Advice is worked out again from the overwritten arrays, which replaces
                        ' the advice for the hand that was actually dealt.
                        frmLesson.DisplayAdvice()
                        strAdvice = frmLesson.lblAdvice.Text
                        iChoice = CInt(GetField(frmLesson, "iSuggestedChoice"))
                        f.Close()
                    End Sub)
        ' Only the start of the label is compared: the general rule for a dealer's 2 or 3.
        Assert.StartsWith("If the dealer is showing a 2 or 3, you should hit if you have soft 17", strAdvice)
        ' The test's name says the advice is to stand, and that choice is stored as 2.
        Assert.Equal(2, iChoice)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LessonsFiveToSevenSetUpPairsAndTheRunningCount()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim shown As New List(Of String)
        Dim record As Action(Of Form) =
            Sub(f)
                ' Lessons 5 to 7 all open as frmLesson4.
                Dim frmLesson As frmLesson4 = CType(f, frmLesson4)
                shown.Add(f.Text & ": pairs " & frmLesson.btnPlus2.Visible & ", count shown " & frmLesson.txtRunningCount.Visible)
                f.Close()
            End Sub
        WithDialogs(AddressOf frm.mnuLessonsLesson5.PerformClick, record)
        WithDialogs(AddressOf frm.mnuLessonsLesson6.PerformClick, record)
        WithDialogs(AddressOf frm.mnuLessonsLesson7.PerformClick, record)
        ' Lesson 5 shows both the pair buttons and the running count, Lesson 6 hides both, and
        ' Lesson 7 shows only the pairs.
        Assert.Equal({"Lesson 5 - Identifying Card Pairs: pairs True, count shown True",
                      "Lesson 6 - Running Count: pairs False, count shown False",
                      "Lesson 7 - Running Count - Pairs: pairs True, count shown False"}, shown)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LessonsEightAndNineOpenAndClose()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        Dim texts As New List(Of String)
        ' Each lesson closes itself through its own Close button, and the title it recorded is
        ' returned and collected.
        texts.AddRange(WithDialogs(AddressOf frm.mnuLessonsLesson8.PerformClick, Sub(f) CType(f, frmLesson8).btnClose.PerformClick()))
        texts.AddRange(WithDialogs(AddressOf frm.mnuLessonsLesson9.PerformClick, Sub(f) CType(f, frmLesson9).btnClose.PerformClick()))
        Assert.Equal({"Lesson 8 - Converting to True Count", "Lesson 9 - Betting According to True Count"}, texts)
        frm.Close()
    End Sub

    <Fact>
    Public Sub FinishedLessonIsSavedToTheProfileHistory()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        ' The GUID-based name keeps repeated runs from finding a profile file that already exists.
        Dim strFile As String = CreateProfile(frm, "P" & Guid.NewGuid.ToString("N"))
        WithDialogs(AddressOf frm.mnuLessonsLesson1.PerformClick,
                    Sub(f)
                        ' A single deal is enough for closing the lesson to add a history line.
                        CType(f, frmLesson1).btnDeal.PerformClick()
                        f.Close()
                    End Sub)
        ' The file's first line holds its path, so the lesson's line is the second one; only its
        ' leading fields are compared.
        Assert.StartsWith("Lesson 1¡0¡1¡", IO.File.ReadAllLines(strFile)(1))

        Dim iHistory As Integer = 0
        WithDialogs(AddressOf frm.mnuLessonsLesson1.PerformClick,
                    Sub(f)
                        ' Opening Lesson 1 again reads the history back from the profile, so the
                        ' single saved lesson shows as one row.
                        iHistory = CType(f, frmLesson1).lvHistory.Items.Count
                        f.Close()
                    End Sub)
        Assert.Equal(1, iHistory)
        frm.Close()
        IO.File.Delete(strFile)
    End Sub

End Class
