' Runs a timed card-counting drill. Start shuffles a deck of card numbers, FlipCard shows one card
' (two in lessons 5 and 7) from image files, and each answer button checks the pressed value
' against the sum of the shown cards' -1/0/+1 ratings before the next flip. The lesson number
' given to the constructor decides which controls show, whether cards come in pairs, and whether
' buttons are relabelled with the player's own running count (lessons 6 and 7). iDeck and
' iCurrentCard are shared by ShuffleCards, FlipCard and the answer handlers, so Start must run
' before any answer, and the answer buttons stay disabled until it does. When the deck is used up,
' FlipCard stops the timer, adds a time/mistakes/date row to the history list, appends a
' lesson-tagged line to the profile file, and calls UpdateStats for the totals; Load fills the
' same list from that file.
Option Strict On
Option Explicit On 
Public Class frmLesson4

    ''' <summary>
    ''' Shuffled card numbers 0 .. iNumberOfDecks*52-1. ShuffleCards ReDims it, so the declared size
    ''' matters only before the first Start. Numbers above 51 map back to a card through Mod 52.
    ''' </summary>
    Dim iDeck(52) As Integer
    ''' <summary>
    ''' Index of the next card FlipCard will show. The card just shown is iCurrentCard-1, and in the
    ''' pair lessons its partner is iCurrentCard-2.
    ''' </summary>
    Dim iCurrentCard As Integer = 0
    ''' <summary>
    ''' Sum of the true ratings of every card dealt so far, shown in txtRunningCount; only
    ''' ShuffleCards resets it.
    ''' </summary>
    Dim iRunningCount As Integer = 0
    ''' <summary>
    ''' Count implied by the player's presses in lessons 6 and 7. It moves by the pressed amount
    ''' even on a wrong answer, and the button labels are built from it.
    ''' </summary>
    Dim iPlayerRunningCount As Integer = 0
    ''' <summary>
    ''' Number of decks shuffled together; nothing shown changes it from 1.
    ''' </summary>
    Dim iNumberOfDecks As Integer = 1
    ''' <summary>
    ''' Loop counters kept as fields and shared by Load, ShuffleCards and UpdateStats, so none of
    ''' these may run inside another's loop.
    ''' </summary>
    Dim iCnt As Integer = 0
    Dim iCnt2 As Integer = 0
    ''' <summary>
    ''' Set by ShuffleCards when the value just drawn already sits in an earlier slot.
    ''' </summary>
    Dim bDup As Boolean = False
    Dim strImgFilePath As String
    Dim strImgFileName As String = ""
    Dim strFilePath As String
    Dim strFileName As String = ""
    ''' <summary>
    ''' Row added to lvResults on a mistake: the shown card(s), the value pressed and the correct
    ''' value, matching the Card/You/Correct columns.
    ''' </summary>
    Dim strSolution(3) As String
    ''' <summary>
    ''' Holds the fields of one history line, both when reading the profile and when writing a
    ''' result; Split replaces it with an array as long as the line's field count.
    ''' </summary>
    Dim strHistory(4) As String
    Dim lvItem As ListViewItem
    Dim strCardName As String
    ''' <summary>
    ''' Outcome of the latest answer. Each handler sets it in one of five branches, and those
    ''' branches cover every sum two ratings of -1..+1 can give.
    ''' </summary>
    Dim bCorrect As Boolean = True
    ''' <summary>
    ''' Set by btnStart_Click; the timer measures elapsed time from it.
    ''' </summary>
    Dim StartTime As DateTime
    Dim iMistakes As Integer = 0
    Dim strTime As String
    ''' <summary>
    ''' Scratch values for UpdateStats, used first for the total and then for the average.
    ''' </summary>
    Dim iHours As Integer = 0
    Dim iMinutes As Integer = 0
    Dim iSeconds As Integer = 0
    Dim iMS As Integer = 0
    Dim dMSTotal As Double = 0
    Dim strHours As String = "0"
    Dim strMinutes As String = "0"
    Dim strSeconds As String = "0"
    Dim strMS As String = "0"
    Dim iTries As Integer = 0
    Dim strProfileName As String = ""
    Dim strProfileFileName As String = ""
    Dim strHistoryEntry As String = ""
    ''' <summary>
    ''' Lesson 4 to 7 from the caller. Any other value, such as the 0 left by the parameterless
    ''' constructor, matches none of the lesson branches.
    ''' </summary>
    Dim iLesson As Integer
    ''' <summary>
    ''' When True, the trial note shows and finished results are not appended to the profile file.
    ''' </summary>
    Dim bTrialVersion As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens the form for one lesson with an optional profile; an empty file name skips both
    ''' loading and saving history.
    ''' </summary>
    Public Sub New(ByVal strProfileFN As String, ByVal strProfileN As String, ByVal iCurrentLesson As Integer, ByVal bTrialVer As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        strProfileFileName = strProfileFN
        strProfileName = strProfileN
        iLesson = iCurrentLesson
        bTrialVersion = bTrialVer
    End Sub

    ''' <summary>
    ''' Sets up the controls for the lesson, finds the image folder, keeps the answer buttons off
    ''' until Start, builds the list columns, and loads this lesson's earlier results from the
    ''' profile file.
    ''' </summary>
    Private Sub frmLesson4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If bTrialVersion Then
            lblTrialNote.Visible = True
        Else
            lblTrialNote.Visible = False
        End If
        ' Lessons 4 and 6 deal one card at a time, so the ±2 buttons are hidden. Lessons 6 and 7
        ' also hide the info labels and the true running count.
        If iLesson = 4 Then
            lblInfo1.Visible = True
            lblInfo2.Visible = True
            lblInfo3.Visible = True
            btnPlus2.Visible = False
            btnMinus2.Visible = False
            Me.Text = "Lesson 4 - Identifying Card Values"
        ElseIf iLesson = 5 Then
            lblInfo1.Visible = True
            lblInfo2.Visible = True
            lblInfo3.Visible = True
            btnPlus2.Visible = True
            btnMinus2.Visible = True
            Me.Text = "Lesson 5 - Identifying Card Pairs"
        ElseIf iLesson = 6 Then
            lblInfo1.Visible = False
            lblInfo2.Visible = False
            lblInfo3.Visible = False
            lblRunningCount.Visible = False
            txtRunningCount.Visible = False
            btnPlus2.Visible = False
            btnMinus2.Visible = False
            Me.Text = "Lesson 6 - Running Count"
        ElseIf iLesson = 7 Then
            lblInfo1.Visible = False
            lblInfo2.Visible = False
            lblInfo3.Visible = False
            lblRunningCount.Visible = False
            txtRunningCount.Visible = False
            btnPlus2.Visible = True
            btnMinus2.Visible = True
            Me.Text = "Lesson 7 - Running Count - Pairs"
        End If

        ' InStrRev returns the 1-based position of the last path separator, so the substring keeps the
        ' folder including its trailing separator and "res" can be appended directly.
        strFilePath = Reflection.Assembly.GetExecutingAssembly.Location.Substring(0, InStrRev(Reflection.Assembly.GetExecutingAssembly.Location, IO.Path.DirectorySeparatorChar))
        ' Card images are read from a res folder beside the executable.
        strImgFilePath = strFilePath & "res" & IO.Path.DirectorySeparatorChar

        If strProfileName <> "" Then
            txtCurrentProfile.Text = strProfileName
        Else
            txtCurrentProfile.Text = "No Profile Currently Loaded"
        End If
        ' The answer handlers read iDeck(iCurrentCard - 1), which needs at least one dealt card,
        ' so the buttons wait for btnStart_Click.
        btnPlus2.Enabled = False
        btnPlus1.Enabled = False
        btnMinus1.Enabled = False
        btnMinus2.Enabled = False
        btnNeutral.Enabled = False

        If iLesson = 5 Or iLesson = 7 Then
            btnPlus2.Enabled = False
            btnMinus2.Enabled = False
        End If

        lvResults.Columns.Add("Card", 45, HorizontalAlignment.Left)
        lvResults.Columns.Add("You", 35, HorizontalAlignment.Left)
        lvResults.Columns.Add("Correct", 46, HorizontalAlignment.Left)

        lvHistory.Columns.Add("Time", 50, HorizontalAlignment.Left)
        lvHistory.Columns.Add("Mistakes", 55, HorizontalAlignment.Left)
        lvHistory.Columns.Add("Date/Time", 131, HorizontalAlignment.Left)

        ' A profile name that does not exist on disk is passed over, and the history list stays
        ' empty until a round ends.
        If strProfileFileName.Length > 0 Then
            'Profile was selected when form called, so populate the 
            '  history listview if it's a valid file
            If System.IO.File.Exists(strProfileFileName) Then
                ' iCnt counts matching lines. UpdateStats divides by the number of history rows,
                ' so it runs only when at least one row was loaded.
                iCnt = 0
                Dim objReader As New System.IO.StreamReader(strProfileFileName)
                Do While objReader.Peek() <> -1
                    strHistoryEntry = objReader.ReadLine()
                    Dim strLesson As String = ""
                    If iLesson = 7 Then
                        strLesson = "Lesson 7"
                    ElseIf iLesson = 6 Then
                        strLesson = "Lesson 6"
                    ElseIf iLesson = 5 Then
                        strLesson = "Lesson 5"
                    ElseIf iLesson = 4 Then
                        strLesson = "Lesson 4"
                    End If
                    ' Lines split on the ChrW(161) separator FlipCard writes. A matching line is
                    ' expected to carry four fields: lesson, time, mistakes, date. Lines tagged
                    ' with other lessons are skipped, so one profile file serves every lesson.
                    strHistory = strHistoryEntry.Split(New Char() {ChrW(161)})
                    If strHistory(0) = strLesson Then
                        ' Shifting left drops the lesson tag. For example, fields Lesson 4 /
                        ' 01:30.75 / 3 / date become 01:30.75 / 3 / date / empty, fitting the
                        ' three history columns.
                        strHistory(0) = strHistory(1)
                        strHistory(1) = strHistory(2)
                        strHistory(2) = strHistory(3)
                        strHistory(3) = ""
                        lvItem = New ListViewItem(strHistory)
                        lvHistory.Items.Add(lvItem)
                        iCnt = iCnt + 1
                    End If
                Loop
                objReader.Close()
                If iCnt >= 1 Then
                    UpdateStats()
                End If
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the deal position and true count, then fills iDeck with a random permutation by
    ''' rejection. Each slot draws a value, and if an earlier slot already holds it, the slot is
    ''' drawn again. Redraws grow more frequent as the deck fills, since the last slot has only one
    ''' free value.
    ''' </summary>
    Private Sub ShuffleCards()
        iCurrentCard = 0
        iRunningCount = 0
        txtRunningCount.Text = CType(iRunningCount, String)

        ' ReDim without Preserve gives a zeroed array of exactly iNumberOfDecks*52 slots, 0..51
        ' for one deck.
        ReDim iDeck(iNumberOfDecks * 52 - 1)
        bDup = False
        ' Seeds Rnd from the system timer so each Start gives a different order.
        Randomize()
        For iCnt = 0 To (iNumberOfDecks * 52 - 1)
            ' For one deck this draws 52 * Rnd() and Int truncates it, so every value in 0..51 is
            ' equally likely.
            iDeck(iCnt) = CType(Int(iNumberOfDecks * 52 * Rnd()), Integer)
            ' Scans every slot up to the current one; the iCnt <> iCnt2 test keeps the new value
            ' from matching itself.
            For iCnt2 = 0 To iCnt
                If iDeck(iCnt2) = iDeck(iCnt) And iCnt <> iCnt2 Then
                    bDup = True
                End If
            Next
            If bDup = True Then
                bDup = False
                ' Stepping the loop variable back makes Next return to the same slot, so the loop
                ' ends only when all slots hold distinct values.
                iCnt = iCnt - 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the next card, or the next two in lessons 5 and 7, and moves iCurrentCard past them;
    ''' once the deck is used up it ends the round instead.
    ''' </summary>
    Private Sub FlipCard()
        txtMistakes.Text = iMistakes.ToString
        If iCurrentCard < (iNumberOfDecks * 52) Then
            ' Image files are named by card number plus one, so card 37 loads 38L.dat from the
            ' image folder. Mod 52 lets a second deck reuse the same 52 images.
            strImgFileName = strImgFilePath & CType(iDeck(iCurrentCard) Mod 52 + 1, String) & "L.dat"
            ' The old image is disposed before replacing it, because Image.FromFile keeps the file
            ' open and its memory held until disposal.
            If pbCurrentCard.Image IsNot Nothing Then pbCurrentCard.Image.Dispose()
            pbCurrentCard.Image = Image.FromFile(strImgFileName)
            iCurrentCard = iCurrentCard + 1

            ' The second card is read at the already advanced index. With 52 cards per deck the
            ' count is even, so a pair never reaches past the end of iDeck.
            If iLesson = 5 Or iLesson = 7 Then
                strImgFileName = strImgFilePath & CType(iDeck(iCurrentCard) Mod 52 + 1, String) & "L.dat"
                If pbCurrentCard2.Image IsNot Nothing Then pbCurrentCard2.Image.Dispose()
                pbCurrentCard2.Image = Image.FromFile(strImgFileName)
                pbCurrentCard2.Visible = True
                pbCurrentCard2.BringToFront()
                iCurrentCard = iCurrentCard + 1
            End If
        Else
            ' End of round. Stopping the timer freezes txtTime at its last shown value, and that
            ' value is what gets recorded below.
            tmPracticeCountingLevel1.Enabled = False
            btnPlus1.Enabled = False
            btnMinus1.Enabled = False

            If iLesson = 5 Or iLesson = 7 Then
                btnPlus2.Enabled = False
                btnMinus2.Enabled = False
            ElseIf iLesson = 4 Or iLesson = 6 Then
                btnPlus2.Enabled = False
                btnMinus2.Enabled = False
            End If

            btnNeutral.Enabled = False
            btnStart.Enabled = True

            Dim objWriter As System.IO.StreamWriter

            ' Four slots (time, mistakes, date, empty), the same shape Load builds from the file.
            strHistory = New String(3) {}
            strHistory(0) = txtTime.Text
            strHistory(1) = txtMistakes.Text
            strHistory(2) = CStr(Date.Now())
            lvItem = New ListViewItem(strHistory)
            lvHistory.Items.Add(lvItem)

            ' The saved line is the lesson tag plus the three values joined with ChrW(161), the
            ' layout Load splits.
            If iLesson = 7 Then
                strHistoryEntry = "Lesson 7" & ChrW(161) & strHistory(0) & ChrW(161) & strHistory(1) & ChrW(161) & strHistory(2)
            ElseIf iLesson = 6 Then
                strHistoryEntry = "Lesson 6" & ChrW(161) & strHistory(0) & ChrW(161) & strHistory(1) & ChrW(161) & strHistory(2)
            ElseIf iLesson = 5 Then
                strHistoryEntry = "Lesson 5" & ChrW(161) & strHistory(0) & ChrW(161) & strHistory(1) & ChrW(161) & strHistory(2)
            ElseIf iLesson = 4 Then
                strHistoryEntry = "Lesson 4" & ChrW(161) & strHistory(0) & ChrW(161) & strHistory(1) & ChrW(161) & strHistory(2)
            End If
            ' Opening with append True keeps earlier results. Trial runs and runs without a
            ' profile only add the row to the list.
            If strProfileFileName.Length > 0 And bTrialVersion = False Then
                objWriter = New System.IO.StreamWriter(strProfileFileName, True)
                objWriter.WriteLine(strHistoryEntry)
                objWriter.Flush()
                objWriter.Close()
            End If

            ' lvHistory now has at least one row, so the average in UpdateStats has a nonzero
            ' divisor.
            UpdateStats()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes total and average time from lvHistory's Time column. Each entry must be mm:ss.cc
    ''' text as the timer writes it: minutes at 0-1, seconds at 3-4, hundredths at 6-7. Parts are
    ''' summed separately, then carried from hundredths to seconds, seconds to minutes and minutes
    ''' to hours. Callers must make sure the list is not empty.
    ''' </summary>
    Public Sub UpdateStats()
        iHours = 0
        iMinutes = 0
        iSeconds = 0
        iMS = 0
        iTries = lvHistory.Items.Count
        ' For 01:30.75 and 00:45.50 the sums are 1 min, 75 s and 125 hundredths. The carries below
        ' turn these into 2 min 16 s 25, shown as 00:02:16.25.
        For iCnt = 0 To (iTries - 1)
            strTime = lvHistory.Items(iCnt).SubItems(0).Text
            iMinutes = CInt(iMinutes + CDbl(strTime.Substring(0, 2)))
            iSeconds = CInt(iSeconds + CDbl(strTime.Substring(3, 2)))
            iMS = CInt(iMS + CDbl(strTime.Substring(6, 2)))
        Next
        While iMS >= 100
            iSeconds = iSeconds + 1
            iMS = iMS - 100
        End While
        While iSeconds >= 60
            iMinutes = iMinutes + 1
            iSeconds = iSeconds - 60
        End While
        While iMinutes >= 60
            iHours = iHours + 1
            iMinutes = iMinutes - 60
        End While

        ' Prefixing "0" and keeping the last two characters pads one digit to two, so 7 becomes
        ' 07.
        strHours = "0" & iHours.ToString
        strHours = strHours.Substring(strHours.Length - 2, 2)

        strMinutes = "0" & iMinutes.ToString
        strMinutes = strMinutes.Substring(strMinutes.Length - 2, 2)

        strSeconds = "0" & iSeconds.ToString
        strSeconds = strSeconds.Substring(strSeconds.Length - 2, 2)

        strMS = "0" & iMS.ToString
        strMS = strMS.Substring(strMS.Length - 2, 2)

        txtTotalTime.Text = strHours & ":" & strMinutes & ":" & strSeconds & "." & strMS

    	'Calc averages
        dMSTotal = (iMS + iSeconds * 100) + iMinutes * 60 * 100 + iHours * 60 * 60 * 100
        ' The total is in hundredths divided by the number of tries. In the example, 25 + 1600 +
        ' 12000 = 13625, and 13625 over 2 gives 6812.5.
        dMSTotal = dMSTotal / iTries

        'Reset time and convert total to average time
        iMinutes = 0
        iSeconds = 0
        ' CInt rounds a half to the nearest even number, so 6812.5 becomes 6812. The carries turn
        ' that into 1 min 8 s 12, shown as 01:08.12. The average has no hours field, so minutes
        ' are not carried further.
        iMS = CInt(dMSTotal)
        While iMS >= 100
            iSeconds = iSeconds + 1
            iMS = iMS - 100
        End While
        While iSeconds >= 60
            iMinutes = iMinutes + 1
            iSeconds = iSeconds - 60
        End While

        strMinutes = "0" & iMinutes.ToString
        strMinutes = strMinutes.Substring(strMinutes.Length - 2, 2)

        strSeconds = "0" & iSeconds.ToString
        strSeconds = strSeconds.Substring(strSeconds.Length - 2, 2)

        strMS = "0" & iMS.ToString
        strMS = strMS.Substring(strMS.Length - 2, 2)
        txtAverageTime.Text = strMinutes & ":" & strSeconds & "." & strMS
    End Sub

    ''' <summary>
    ''' Starts a round. Resets mistakes, and in lessons 6 and 7 the player's count and button
    ''' labels. Re-enables the answer buttons, clears the mistake list, shuffles, starts the timer
    ''' and shows the first card(s).
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        iMistakes = 0
        If iLesson = 6 Or iLesson = 7 Then
            iPlayerRunningCount = 0
            UpdateButtonSigns()
            ' Each label is the sign from UpdateButtonSigns followed by the count that button
            ' would produce; at 0 the labels read -2, -1, 0, +1, +2.
            btnMinus2.Text = btnMinus2.Text & CType(iPlayerRunningCount - 2, String)
            btnMinus1.Text = btnMinus1.Text & CType(iPlayerRunningCount - 1, String)
            btnNeutral.Text = btnNeutral.Text & iPlayerRunningCount.ToString
            btnPlus1.Text = btnPlus1.Text & CType(iPlayerRunningCount + 1, String)
            btnPlus2.Text = btnPlus2.Text & CType(iPlayerRunningCount + 2, String)
        End If

        btnStart.Enabled = False
        btnPlus1.Enabled = True
        btnMinus1.Enabled = True
        btnNeutral.Enabled = True
        If iLesson = 5 Or iLesson = 7 Then
            btnPlus2.Enabled = True
            btnMinus2.Enabled = True
        ElseIf iLesson = 4 Or iLesson = 6 Then
            btnPlus2.Enabled = True
            btnMinus2.Enabled = True
        End If
        ' ListView.Clear removes the columns along with the rows, so the columns are added again.
        lvResults.Clear()
        lvResults.Columns.Add("Card", 45, HorizontalAlignment.Left)
        lvResults.Columns.Add("You", 35, HorizontalAlignment.Left)
        lvResults.Columns.Add("Correct", 46, HorizontalAlignment.Left)

        ' ShuffleCards must come before FlipCard, which reads iDeck from index 0.
        ShuffleCards()
        tmPracticeCountingLevel1.Enabled = True
        ' Timer ticks run on the UI thread, so none can read StartTime before this handler has set
        ' it.
        StartTime = Date.Now()
        FlipCard()
    End Sub

    ''' <summary>
    ''' Handles a +1 answer. In lessons 6 and 7 it first moves the player's count and relabels the
    ''' buttons. It then rates the last card, plus the one before it in lessons 5 and 7: after Mod
    ''' 52, 0-19 rate -1, 20-31 rate 0 and 32-51 rate +1. Unless the sum is +1, it counts a mistake.
    ''' The other answer handlers repeat this with their own value.
    ''' </summary>
    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus1.Click
        Dim iValueSelectedCard As Integer = 0
        Dim iValueSelectedCard2 As Integer = 0
        If iLesson = 6 Or iLesson = 7 Then
            iPlayerRunningCount = iPlayerRunningCount + 1
            UpdateButtonSigns()
            btnMinus2.Text = btnMinus2.Text & CType(iPlayerRunningCount - 2, String)
            btnMinus1.Text = btnMinus1.Text & CType(iPlayerRunningCount - 1, String)
            btnNeutral.Text = btnNeutral.Text & iPlayerRunningCount.ToString
            btnPlus1.Text = btnPlus1.Text & CType(iPlayerRunningCount + 1, String)
            btnPlus2.Text = btnPlus2.Text & CType(iPlayerRunningCount + 2, String)
        End If
        If iLesson = 5 Or iLesson = 7 Then
            ' In the pair lessons the later card is listed first, then its partner.
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1)) & ", " & ConvertNumberToCard(iDeck(iCurrentCard - 2))
        Else
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1))
        End If
        strSolution(1) = "+1"
        If iLesson = 5 Or iLesson = 7 Then
            ' A second rating exists only in the pair lessons. In lessons 4 and 6 it stays 0, so
            ' sums there lie in -1..+1.
            If iDeck(iCurrentCard - 2) Mod 52 >= 0 And iDeck(iCurrentCard - 2) Mod 52 <= 19 Then
                iValueSelectedCard2 = -1
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 20 And iDeck(iCurrentCard - 2) Mod 52 <= 31 Then
                iValueSelectedCard2 = 0
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 32 And iDeck(iCurrentCard - 2) Mod 52 <= 51 Then
                iValueSelectedCard2 = +1
            End If
        Else
            iValueSelectedCard2 = 0
        End If

        If iDeck(iCurrentCard - 1) Mod 52 >= 0 And iDeck(iCurrentCard - 1) Mod 52 <= 19 Then
            iValueSelectedCard = -1
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 20 And iDeck(iCurrentCard - 1) Mod 52 <= 31 Then
            iValueSelectedCard = 0
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 32 And iDeck(iCurrentCard - 1) Mod 52 <= 51 Then
            iValueSelectedCard = +1
        End If
        ' For example, cards 5 (a K, rated -1) and 40 (a 4, rated +1) sum to 0, so +1 counts as a
        ' mistake and the row shows You +1, Correct 0.
        If (iValueSelectedCard + iValueSelectedCard2) = -2 Then
            strSolution(2) = "-2"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = -1 Then
            strSolution(2) = "-1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = 0 Then
            strSolution(2) = "0"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +1 Then
            strSolution(2) = "+1"
            bCorrect = True
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +2 Then
            strSolution(2) = "+2"
            bCorrect = False
        End If
        If bCorrect = False Then
            iMistakes = iMistakes + 1
            lvItem = New ListViewItem(strSolution)
            lvResults.Items.Add(lvItem)
        End If

        ' The true count moves by the cards' ratings whether the answer was right or not, so after
        ' a mistake it can differ from iPlayerRunningCount.
        iRunningCount = iRunningCount + iValueSelectedCard + iValueSelectedCard2
        txtRunningCount.Text = CType(iRunningCount, String)
        ' FlipCard either deals the next card(s) or, after the last, ends the round.
        FlipCard()
    End Sub

    ''' <summary>
    ''' Same check as btnPlus_Click for an answer of +2, which can be right only in lessons 5 and 7,
    ''' when both cards rate +1.
    ''' </summary>
    Private Sub btnPlus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus2.Click
        Dim iValueSelectedCard As Integer = 0
        Dim iValueSelectedCard2 As Integer = 0
        If iLesson = 6 Or iLesson = 7 Then
            iPlayerRunningCount = iPlayerRunningCount + 2
            UpdateButtonSigns()
            btnMinus2.Text = btnMinus2.Text & CType(iPlayerRunningCount - 2, String)
            btnMinus1.Text = btnMinus1.Text & CType(iPlayerRunningCount - 1, String)
            btnNeutral.Text = btnNeutral.Text & iPlayerRunningCount.ToString
            btnPlus1.Text = btnPlus1.Text & CType(iPlayerRunningCount + 1, String)
            btnPlus2.Text = btnPlus2.Text & CType(iPlayerRunningCount + 2, String)
        End If
        If iLesson = 5 Or iLesson = 7 Then
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1)) & ", " & ConvertNumberToCard(iDeck(iCurrentCard - 2))
        Else
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1))
        End If
        strSolution(1) = "+2"
        If iLesson = 5 Or iLesson = 7 Then
            If iDeck(iCurrentCard - 2) Mod 52 >= 0 And iDeck(iCurrentCard - 2) Mod 52 <= 19 Then
                iValueSelectedCard2 = -1
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 20 And iDeck(iCurrentCard - 2) Mod 52 <= 31 Then
                iValueSelectedCard2 = 0
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 32 And iDeck(iCurrentCard - 2) Mod 52 <= 51 Then
                iValueSelectedCard2 = +1
            End If
        Else
            iValueSelectedCard2 = 0
        End If

        If iDeck(iCurrentCard - 1) Mod 52 >= 0 And iDeck(iCurrentCard - 1) Mod 52 <= 19 Then
            iValueSelectedCard = -1
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 20 And iDeck(iCurrentCard - 1) Mod 52 <= 31 Then
            iValueSelectedCard = 0
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 32 And iDeck(iCurrentCard - 1) Mod 52 <= 51 Then
            iValueSelectedCard = +1
        End If
        If (iValueSelectedCard + iValueSelectedCard2) = -2 Then
            strSolution(2) = "-2"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = -1 Then
            strSolution(2) = "-1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = 0 Then
            strSolution(2) = "0"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +1 Then
            strSolution(2) = "+1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +2 Then
            strSolution(2) = "+2"
            bCorrect = True
        End If
        If bCorrect = False Then
            iMistakes = iMistakes + 1
            lvItem = New ListViewItem(strSolution)
            lvResults.Items.Add(lvItem)
        End If

        iRunningCount = iRunningCount + iValueSelectedCard + iValueSelectedCard2
        txtRunningCount.Text = CType(iRunningCount, String)
        FlipCard()
    End Sub

    ''' <summary>
    ''' Same check for -2, right only when both shown cards rate -1.
    ''' </summary>
    Private Sub btnMinus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus2.Click
        Dim iValueSelectedCard As Integer = 0
        Dim iValueSelectedCard2 As Integer = 0
        If iLesson = 6 Or iLesson = 7 Then
            iPlayerRunningCount = iPlayerRunningCount - 2
            UpdateButtonSigns()
            btnMinus2.Text = btnMinus2.Text & CType(iPlayerRunningCount - 2, String)
            btnMinus1.Text = btnMinus1.Text & CType(iPlayerRunningCount - 1, String)
            btnNeutral.Text = btnNeutral.Text & iPlayerRunningCount.ToString
            btnPlus1.Text = btnPlus1.Text & CType(iPlayerRunningCount + 1, String)
            btnPlus2.Text = btnPlus2.Text & CType(iPlayerRunningCount + 2, String)
        End If
        If iLesson = 5 Or iLesson = 7 Then
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1)) & ", " & ConvertNumberToCard(iDeck(iCurrentCard - 2))
        Else
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1))
        End If
        strSolution(1) = "-2"
        If iLesson = 5 Or iLesson = 7 Then
            If iDeck(iCurrentCard - 2) Mod 52 >= 0 And iDeck(iCurrentCard - 2) Mod 52 <= 19 Then
                iValueSelectedCard2 = -1
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 20 And iDeck(iCurrentCard - 2) Mod 52 <= 31 Then
                iValueSelectedCard2 = 0
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 32 And iDeck(iCurrentCard - 2) Mod 52 <= 51 Then
                iValueSelectedCard2 = +1
            End If
        Else
            iValueSelectedCard2 = 0
        End If

        If iDeck(iCurrentCard - 1) Mod 52 >= 0 And iDeck(iCurrentCard - 1) Mod 52 <= 19 Then
            iValueSelectedCard = -1
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 20 And iDeck(iCurrentCard - 1) Mod 52 <= 31 Then
            iValueSelectedCard = 0
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 32 And iDeck(iCurrentCard - 1) Mod 52 <= 51 Then
            iValueSelectedCard = +1
        End If
        If (iValueSelectedCard + iValueSelectedCard2) = -2 Then
            strSolution(2) = "-2"
            bCorrect = True
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = -1 Then
            strSolution(2) = "-1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = 0 Then
            strSolution(2) = "0"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +1 Then
            strSolution(2) = "+1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +2 Then
            strSolution(2) = "+2"
            bCorrect = False
        End If
        If bCorrect = False Then
            iMistakes = iMistakes + 1
            lvItem = New ListViewItem(strSolution)
            lvResults.Items.Add(lvItem)
        End If

        iRunningCount = iRunningCount + iValueSelectedCard + iValueSelectedCard2
        txtRunningCount.Text = CType(iRunningCount, String)
        FlipCard()
    End Sub

    ''' <summary>
    ''' Same check for 0. The player's count does not change, so the labels from the previous press
    ''' still hold and are not rebuilt.
    ''' </summary>
    Private Sub btnNeutral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeutral.Click
        Dim iValueSelectedCard As Integer = 0
        Dim iValueSelectedCard2 As Integer = 0
        If iLesson = 5 Or iLesson = 7 Then
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1)) & ", " & ConvertNumberToCard(iDeck(iCurrentCard - 2))
        Else
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1))
        End If
        strSolution(1) = "0"
        If iLesson = 5 Or iLesson = 7 Then
            If iDeck(iCurrentCard - 2) Mod 52 >= 0 And iDeck(iCurrentCard - 2) Mod 52 <= 19 Then
                iValueSelectedCard2 = -1
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 20 And iDeck(iCurrentCard - 2) Mod 52 <= 31 Then
                iValueSelectedCard2 = 0
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 32 And iDeck(iCurrentCard - 2) Mod 52 <= 51 Then
                iValueSelectedCard2 = +1
            End If
        Else
            iValueSelectedCard2 = 0
        End If

        If iDeck(iCurrentCard - 1) Mod 52 >= 0 And iDeck(iCurrentCard - 1) Mod 52 <= 19 Then
            iValueSelectedCard = -1
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 20 And iDeck(iCurrentCard - 1) Mod 52 <= 31 Then
            iValueSelectedCard = 0
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 32 And iDeck(iCurrentCard - 1) Mod 52 <= 51 Then
            iValueSelectedCard = +1
        End If
        If (iValueSelectedCard + iValueSelectedCard2) = -2 Then
            strSolution(2) = "-2"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = -1 Then
            strSolution(2) = "-1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = 0 Then
            strSolution(2) = "0"
            bCorrect = True
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +1 Then
            strSolution(2) = "+1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +2 Then
            strSolution(2) = "+2"
            bCorrect = False
        End If
        If bCorrect = False Then
            iMistakes = iMistakes + 1
            lvItem = New ListViewItem(strSolution)
            lvResults.Items.Add(lvItem)
        End If

        iRunningCount = iRunningCount + iValueSelectedCard + iValueSelectedCard2
        txtRunningCount.Text = CType(iRunningCount, String)
        FlipCard()
    End Sub

    ''' <summary>
    ''' Same check for -1.
    ''' </summary>
    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus1.Click
        Dim iValueSelectedCard As Integer = 0
        Dim iValueSelectedCard2 As Integer = 0
        If iLesson = 6 Or iLesson = 7 Then
            iPlayerRunningCount = iPlayerRunningCount - 1
            UpdateButtonSigns()
            btnMinus2.Text = btnMinus2.Text & CType(iPlayerRunningCount - 2, String)
            btnMinus1.Text = btnMinus1.Text & CType(iPlayerRunningCount - 1, String)
            btnNeutral.Text = btnNeutral.Text & iPlayerRunningCount.ToString
            btnPlus1.Text = btnPlus1.Text & CType(iPlayerRunningCount + 1, String)
            btnPlus2.Text = btnPlus2.Text & CType(iPlayerRunningCount + 2, String)
        End If
        If iLesson = 5 Or iLesson = 7 Then
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1)) & ", " & ConvertNumberToCard(iDeck(iCurrentCard - 2))
        Else
            strSolution(0) = ConvertNumberToCard(iDeck(iCurrentCard - 1))
        End If
        strSolution(1) = "-1"
        If iLesson = 5 Or iLesson = 7 Then
            If iDeck(iCurrentCard - 2) Mod 52 >= 0 And iDeck(iCurrentCard - 2) Mod 52 <= 19 Then
                iValueSelectedCard2 = -1
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 20 And iDeck(iCurrentCard - 2) Mod 52 <= 31 Then
                iValueSelectedCard2 = 0
            ElseIf iDeck(iCurrentCard - 2) Mod 52 >= 32 And iDeck(iCurrentCard - 2) Mod 52 <= 51 Then
                iValueSelectedCard2 = +1
            End If
        Else
            iValueSelectedCard2 = 0
        End If

        If iDeck(iCurrentCard - 1) Mod 52 >= 0 And iDeck(iCurrentCard - 1) Mod 52 <= 19 Then
            iValueSelectedCard = -1
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 20 And iDeck(iCurrentCard - 1) Mod 52 <= 31 Then
            iValueSelectedCard = 0
        ElseIf iDeck(iCurrentCard - 1) Mod 52 >= 32 And iDeck(iCurrentCard - 1) Mod 52 <= 51 Then
            iValueSelectedCard = +1
        End If
        If (iValueSelectedCard + iValueSelectedCard2) = -2 Then
            strSolution(2) = "-2"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = -1 Then
            strSolution(2) = "-1"
            bCorrect = True
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = 0 Then
            strSolution(2) = "0"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +1 Then
            strSolution(2) = "+1"
            bCorrect = False
        ElseIf (iValueSelectedCard + iValueSelectedCard2) = +2 Then
            strSolution(2) = "+2"
            bCorrect = False
        End If
        If bCorrect = False Then
            iMistakes = iMistakes + 1
            lvItem = New ListViewItem(strSolution)
            lvResults.Items.Add(lvItem)
        End If

        iRunningCount = iRunningCount + iValueSelectedCard + iValueSelectedCard2
        txtRunningCount.Text = CType(iRunningCount, String)
        FlipCard()
    End Sub

    ''' <summary>
    ''' Names a card number. The rank comes from the four-number group of iCard Mod 52: 0-3 A, 4-7
    ''' K, on down to 48-51 for 2. For example, 37 falls in 36-39, which is a 5.
    ''' </summary>
    Function ConvertNumberToCard(ByVal iCard As Integer) As String
        strCardName = ""
        If iCard Mod 52 >= 0 And iCard Mod 52 <= 3 Then
            strCardName = "A"
        ElseIf iCard Mod 52 >= 4 And iCard Mod 52 <= 7 Then
            strCardName = "K"
        ElseIf iCard Mod 52 >= 8 And iCard Mod 52 <= 11 Then
            strCardName = "Q"
        ElseIf iCard Mod 52 >= 12 And iCard Mod 52 <= 15 Then
            strCardName = "J"
        ElseIf iCard Mod 52 >= 16 And iCard Mod 52 <= 19 Then
            strCardName = "10"
        ElseIf iCard Mod 52 >= 20 And iCard Mod 52 <= 23 Then
            strCardName = "9"
        ElseIf iCard Mod 52 >= 24 And iCard Mod 52 <= 27 Then
            strCardName = "8"
        ElseIf iCard Mod 52 >= 28 And iCard Mod 52 <= 31 Then
            strCardName = "7"
        ElseIf iCard Mod 52 >= 32 And iCard Mod 52 <= 35 Then
            strCardName = "6"
        ElseIf iCard Mod 52 >= 36 And iCard Mod 52 <= 39 Then
            strCardName = "5"
        ElseIf iCard Mod 52 >= 40 And iCard Mod 52 <= 43 Then
            strCardName = "4"
        ElseIf iCard Mod 52 >= 44 And iCard Mod 52 <= 47 Then
            strCardName = "3"
        ElseIf iCard Mod 52 >= 48 And iCard Mod 52 <= 51 Then
            strCardName = "2"
        End If
        ' The suit comes from iCard Mod 4 in the order c, s, h, d. Since 52 is a multiple of 4, a
        ' second-deck number gets the same suit as its Mod 52 twin. For example, 37 Mod 4 = 1,
        ' giving 5s.
        If iCard Mod 4 = 0 Then
            strCardName = strCardName & "c"
        ElseIf iCard Mod 4 = 1 Then
            strCardName = strCardName & "s"
        ElseIf iCard Mod 4 = 2 Then
            strCardName = strCardName & "h"
        ElseIf iCard Mod 4 = 3 Then
            strCardName = strCardName & "d"
        End If
        Return strCardName
    End Function

    ''' <summary>
    ''' Shows the time since StartTime as mm:ss.cc, the format UpdateStats parses by position.
    ''' TimeSpan.Minutes is only the 0-59 minutes part, so hours are dropped.
    ''' </summary>
    Private Sub tmPracticeCountingLevel1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmPracticeCountingLevel1.Tick
        Dim tsTime As TimeSpan
        ' These locals hide the fields of the same names, so a tick leaves UpdateStats' values
        ' alone.
        Dim strMinutes As String
        Dim strSeconds As String
        Dim strMS As String
        Dim dtCurrentTime As DateTime = Date.Now

        tsTime = dtCurrentTime.Subtract(StartTime)

        strMinutes = "00" & tsTime.Minutes.ToString
        strMinutes = strMinutes.Substring(strMinutes.Length - 2)

        strSeconds = "00" & tsTime.Seconds.ToString
        strSeconds = strSeconds.Substring(strSeconds.Length - 2)

        ' Integer division of milliseconds by 10 gives hundredths, so 83,456 ms elapsed shows as
        ' 01:23.45.
        strMS = "00" & (tsTime.Milliseconds \ 10).ToString
        strMS = strMS.Substring(strMS.Length - 2)

        txtTime.Text = strMinutes & ":" & strSeconds & "." & strMS
    End Sub

    ''' <summary>
    ''' Gives each answer button the text "+" when the count it would lead to is positive, and empty
    ''' otherwise; ToString already supplies the minus sign for negatives. For example, at count 1
    ''' the buttons lead to -1, 0, 1, 2, 3, so Neutral and the plus buttons get "+". Callers append
    ''' the number right after.
    ''' </summary>
    Private Sub UpdateButtonSigns()
        If iPlayerRunningCount = 0 Then
            btnMinus2.Text = ""
            btnMinus1.Text = ""
            btnNeutral.Text = ""
            btnPlus1.Text = "+"
            btnPlus2.Text = "+"
        ElseIf iPlayerRunningCount = 1 Then
            btnMinus2.Text = ""
            btnMinus1.Text = ""
            btnNeutral.Text = "+"
            btnPlus1.Text = "+"
            btnPlus2.Text = "+"
        ElseIf iPlayerRunningCount = 2 Then
            btnMinus2.Text = ""
            btnMinus1.Text = "+"
            btnNeutral.Text = "+"
            btnPlus1.Text = "+"
            btnPlus2.Text = "+"
        ElseIf iPlayerRunningCount >= 3 Then
            btnMinus2.Text = "+"
            btnMinus1.Text = "+"
            btnNeutral.Text = "+"
            btnPlus1.Text = "+"
            btnPlus2.Text = "+"

            'negs
        ElseIf iPlayerRunningCount = -1 Then
            btnMinus2.Text = ""
            btnMinus1.Text = ""
            btnNeutral.Text = ""
            btnPlus1.Text = ""
            btnPlus2.Text = "+"
        ElseIf iPlayerRunningCount <= -2 Then
            ' At -2 or below, even +2 reaches at most 0, so no label gets a sign.
            btnMinus2.Text = ""
            btnMinus1.Text = ""
            btnNeutral.Text = ""
            btnPlus1.Text = ""
            btnPlus2.Text = ""

        End If
    End Sub
End Class
