' Shows a profile's lifetime blackjack statistics. The two-argument constructor stores the profile
' file name; when the form loads, each SessionStats record in that file is added to running totals
' held in the form's fields. UpdateStats then writes those totals to the labels, passing money
' through ConvertNumberToDollar, which cuts values to two decimals.
Imports System.IO

Partial Public Class frmStatistics

	''' <summary>
	''' With this constructor the file name stays empty, so the Load handler reads nothing and the
	''' labels keep their designer text.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region " Variable declarations "
    Dim strProfileName As String = ""
    Dim strProfileFileName As String = ""
    Dim strSessionRecord As String = ""
    ''' <summary>
    ''' Each Split in the Load handler replaces this array, so its declared size does not limit how
    ''' many fields are read.
    ''' </summary>
    Dim strSession(8) As String 'single player stats
    Dim iHandsPlayed As Integer = 0
    Dim iHandsWon As Integer = 0
    Dim iHandsLost As Integer = 0
    Dim iHandsPushed As Integer = 0
    Dim iDealerBlackjacks As Integer = 0
    Dim iPlayerBlackjacks As Integer = 0
    Dim iDealerBusts As Integer = 0
    Dim iPlayerBusts As Integer = 0
    Dim dLifetimeTotalBet As Double = 0 'total amount of money bet
    Dim dLifetimeGainOrLoss As Double = 0 'gain or loss
    Dim dLifetimeBuyIn As Double = 0 'money spent
    ''' <summary>
    ''' Counts SessionStats records, one per session played.
    ''' </summary>
    Dim iSessionCount As Integer = 0

#End Region

#Region " Public methods "
    Public Sub New(ByVal strProfileFN As String, ByVal strProfileN As String)
        MyBase.New()
        InitializeComponent()
        strProfileFileName = strProfileFN
        strProfileName = strProfileN
    End Sub
#End Region

#Region " Private methods "

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStatistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the stats
        '----------------------------
        'load the lifetime stuff
        '----------------------------
        If strProfileFileName.Length > 0 AndAlso System.IO.File.Exists(strProfileFileName) Then
            Using srHandle As StreamReader = New StreamReader(strProfileFileName)
            ' Peek returns -1 at end of file, which ends the loop after the last line.
            While srHandle.Peek <> -1
                strSessionRecord = srHandle.ReadLine
                strSession = strSessionRecord.Split("¡"c)
                ' Lines with any other first field are ignored. Fields 1 to 8 are hand counts and
                ' fields 9 to 11 are money totals, all added to the lifetime sums.
                If strSession(0) = "SessionStats" Then
                    'set new lifetime stats
                    iHandsPlayed += CDbl(strSession(1))
                    iHandsWon += CDbl(strSession(2))
                    iHandsLost += CDbl(strSession(3))
                    iHandsPushed += CDbl(strSession(4))
                    iDealerBlackjacks += CDbl(strSession(5))
                    iPlayerBlackjacks += CDbl(strSession(6))
                    iDealerBusts += CDbl(strSession(7))
                    iPlayerBusts += CDbl(strSession(8))
                    dLifetimeTotalBet += CDbl(strSession(9))
                    dLifetimeGainOrLoss += CDbl(strSession(10))
                    dLifetimeBuyIn += CDbl(strSession(11))
                    iSessionCount += 1
                End If
            End While
            End Using
            ' Runs only when the file exists, so a missing file leaves the labels untouched.
            UpdateStats()
        End If
    End Sub

    Private Sub UpdateStats()
        '-------------------------
        'update the lifetime stats
        '-------------------------
        lblLifetimeHandsPlayed.Text = iHandsPlayed.ToString
        lblLifetimeHandsWon.Text = iHandsWon.ToString
        lblLifetimeHandsLost.Text = iHandsLost.ToString
        lblLifetimeHandsPushed.Text = iHandsPushed.ToString
        lblLifetimePlayerBlackjacks.Text = iPlayerBlackjacks.ToString
        lblLifetimeDealerBlackjacks.Text = iDealerBlackjacks.ToString
        lblLifetimePlayerBusts.Text = iPlayerBusts.ToString
        lblLifetimeDealerBusts.Text = iDealerBusts.ToString
        lblLifetimeGainLoss.Text = ConvertNumberToDollar(dLifetimeGainOrLoss, True)
        lblLifetimeSessionsPlayed.Text = iSessionCount.ToString
        lblLifetimeBet.Text = ConvertNumberToDollar(dLifetimeTotalBet, True)
        ' Guards against dividing by zero hands. For example, 300 bet over 12 hands shows $25.00.
        If iHandsPlayed > 0 Then
            lblLifetimeAverageBet.Text = ConvertNumberToDollar(dLifetimeTotalBet / iHandsPlayed, True)
        Else
            lblLifetimeAverageBet.Text = "No Hands Played Yet"
        End If
        ' Buy-in skips ConvertNumberToDollar and gets ".00" appended to its text, so 200 shows as
        ' $200.00.
        lblLifetimeBuyin.Text = "$" & dLifetimeBuyIn.ToString & ".00"
    End Sub

    'formats the lifetime stats
    Private Function ConvertNumberToDollar(ByVal dValue As Double, ByVal bIncludeDollarSign As Boolean) As String
        Dim i As Integer = 0
        Dim bFound As Boolean = False
        Dim strTemp As String = dValue.ToString
        ' Stops at the first "." with i one past it, so i indexes the first decimal digit.
        While Not bFound And Not i >= strTemp.Length
            If strTemp.Substring(i, 1) = "." Then
                bFound = True
            End If
            i += 1
        End While
        If Not bFound Then i = -1
        ' Extra digits are cut, not rounded, so 12.345 gives 12.34. A single digit gets a zero, so
        ' 12.5 gives 12.50.
        If i >= 0 Then
            'decimal found
            If strTemp.Length >= i + 2 Then
                'this should never be more than 2 decimal places
                strTemp = strTemp.Substring(0, i + 2)
            ElseIf strTemp.Length = i + 1 Then
                strTemp = strTemp.Substring(0, i + 1) & "0"
            Else
                strTemp += "00"
            End If
        Else
            ' A value with no point, such as 12, becomes 12.00.
            strTemp += ".00"
        End If
        ' The sign goes before the whole text, so -3.5 becomes $-3.50.
        If bIncludeDollarSign Then strTemp = "$" & strTemp
        Return strTemp
    End Function
#End Region

End Class
