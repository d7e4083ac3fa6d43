Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Statistics Panel Components"
	''' <summary>
	''' Writes the session figures into the session statistics panel.
	''' </summary>
	Private Sub UpdateStats()
		lblHandsPlayed.Text = iHandsPlayed.ToString
		lblHandsWon.Text = iHandsWon.ToString
		lblHandsLost.Text = iHandsLost.ToString
		lblHandsPushed.Text = iHandsPushed.ToString
		lblPlayerBlackjacks.Text = iPlayerBlackjacks.ToString
		lblDealerBlackjacks.Text = iDealerBlackjacks.ToString
		lblPlayerBusts.Text = iPlayerBusts.ToString
		lblDealerBusts.Text = iDealerBusts.ToString
		lblTotalBet.Text = ConvertToMoney(dSessionTotalBet)
		lblGainLoss.Text = ConvertToMoney(dSessionGainOrLoss)
	End Sub

	'Writes an amount as money, such as $12.50 or $100.00
	Private Function ConvertToMoney(ByVal dAmount As Double) As String
		If dAmount Mod 1 <> 0 Then
			Return "$" & dAmount.ToString & "0"
		Else
			Return "$" & dAmount.ToString & ".00"
		End If
	End Function

	Private Sub mnuViewSessionStatistics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewSessionStatistics.Click
		If bSessionStatsVisible = True Then
			bSessionStatsVisible = False
			pnlSessionStats.Visible = False
			mnuViewSessionStatistics.Text = "Show Session Statistics"
		Else
			bSessionStatsVisible = True
			pnlSessionStats.Visible = True
			mnuViewSessionStatistics.Text = "Hide Session Statistics"
		End If
	End Sub
#End Region

#Region "Hand Results Stats"
	''' <summary>
	''' Appends this session's record to the loaded profile, in the layout frmStatistics reads. As
	''' in frmLesson1.SaveStats, nothing is written without a profile file, in the trial, or when no
	''' hand was played.
	''' </summary>
	Private Sub SaveStats()
		If strProfileFileName <> "" And bTrialVersion = False And iHandsPlayed > 0 Then
			Dim sw As New IO.StreamWriter(strProfileFileName, True)
			sw.WriteLine(String.Join(ChrW(161), New Object() {"SessionStats", iHandsPlayed, iHandsWon, iHandsLost, iHandsPushed, iDealerBlackjacks, iPlayerBlackjacks, iDealerBusts, iPlayerBusts, dSessionTotalBet, dSessionGainOrLoss, iSessionBuyIn}))
			sw.Close()
		End If
	End Sub
#End Region

#Region "Trial"
	'The trial allows this many starts within this many days of the first start
	Dim iTrialStarts As Integer = 30
	Dim iTrialDays As Integer = 30

	''' <summary>
	''' Keeps the trial record in the user's application-data folder: the first start (in ticks),
	''' the number of starts, and a check value of those two, so that an edited record shows. A new
	''' start counts one start. Returns 1 valid, 2 starts used up, 3 record altered or days over,
	''' 0 on an exception. A valid trial makes the Demo profile when it is missing.
	''' </summary>
	Private Function ValidateTrial(ByVal bNewStart As Boolean) As Integer
		Try
			Dim strTrialFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "BlackjackLearnToCount", "Trial.dat")
			Dim strRecord() As String = {Date.Now.Ticks.ToString, "0", ""}
			If IO.File.Exists(strTrialFile) Then
				strRecord = IO.File.ReadAllLines(strTrialFile)
				If strRecord.Length <> 3 OrElse strRecord(2) <> TrialCheckValue(strRecord(0), strRecord(1)) Then Return 3
			Else
				IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strTrialFile))
			End If

			Dim iStarts As Integer = CInt(strRecord(1))
			If bNewStart Then iStarts += 1
			strRecord(1) = iStarts.ToString
			strRecord(2) = TrialCheckValue(strRecord(0), strRecord(1))
			IO.File.WriteAllLines(strTrialFile, strRecord)

			If iStarts > iTrialStarts Then Return 2
			If Date.Now > New Date(CLng(strRecord(0))).AddDays(iTrialDays) Then Return 3

			'The trial's Demo profile: a profile file whose first line is its own full path
			Dim oAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
			Dim strDemoFile As String = oAssembly.Location.Substring(0, InStrRev(oAssembly.Location, IO.Path.DirectorySeparatorChar)) & strFileAFilename
			If Not IO.File.Exists(strDemoFile) Then IO.File.WriteAllText(strDemoFile, strDemoFile & Environment.NewLine)
			Return 1
		Catch
			Return 0
		End Try
	End Function

	'The check value of a trial record: a SHA-256 hash of its first start and number of starts
	Private Function TrialCheckValue(ByVal strFirstStart As String, ByVal strStarts As String) As String
		Dim oHash As New System.Security.Cryptography.SHA256Managed
		Return BitConverter.ToString(oHash.ComputeHash(System.Text.Encoding.UTF8.GetBytes(strFirstStart & "|" & strStarts)))
	End Function

	''' <summary>
	''' Names the reason the trial check failed and offers the purchase. A session that is still a
	''' trial afterwards ends, as the Exit menu ends it.
	''' </summary>
	Private Sub TrialExpired(ByVal iResults As Integer)
		Dim strReason As String
		If iResults = 2 Then
			strReason = "All " & iTrialStarts & " starts of the trial have been used."
		ElseIf iResults = 3 Then
			strReason = "The trial period is over or the trial record has been altered."
		Else
			strReason = "The trial could not be validated."
		End If
		MsgBox(strReason & " Purchase the full version to keep playing.", MsgBoxStyle.Exclamation, "Trial Expired")

		Dim frmRegister As New frmPurchaseOnline
		frmRegister.ShowDialog()
		If bTrialVersion Then End
	End Sub
#End Region
End Class
