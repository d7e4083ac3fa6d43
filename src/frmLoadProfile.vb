Public Class frmLoadProfile

#Region "Variables and classes"
    Dim strFilePath As String
    Dim strFileName As String = ""

    'declare Me form for others to call: 
    Dim frmCallingForm As frmMain
    Dim bTrial As Boolean
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'The new option that accepts is to be called from frmMain
    Public Sub New(ByVal frmNewCallingForm As frmMain, ByVal bTrialVersion As Boolean)
        InitializeComponent()
        ' btnLoad_Click reports a found profile to this form. The parameterless constructor leaves
        ' it unset.
        frmCallingForm = frmNewCallingForm
        bTrial = bTrialVersion
    End Sub

    'Control events follow:
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim strLine As String = ""

        If txtPlayerName.Text.Length = 0 Then
            MsgBox("You must enter a profile name")
        Else
            ' Browse fills strFileName; otherwise, or once the name is edited, the path is built
            ' from the typed name in the program's folder.
            If strFileName = Nothing OrElse IO.Path.GetFileNameWithoutExtension(strFileName) <> txtPlayerName.Text Then
                strFileName = strFilePath & txtPlayerName.Text & ".bjltc"
            End If

            If System.IO.File.Exists(strFileName) Then
                Dim fil As New System.IO.StreamReader(strFileName)
                strLine = fil.ReadLine
                fil.Close()
                Me.Close()
                ' A profile is accepted only if its first line equals its own full path.
                If strLine = strFileName Then
                    frmCallingForm.SetProfileName(txtPlayerName.Text)
                    frmCallingForm.SetProfileFileName(strFileName)
                Else
                    MsgBox("Profile Appears Corrupted")
                End If

            Else
                ' This is cleared so that the next attempt rebuilds the path from the typed name.
                strFileName = ""
                MsgBox("Profile Not Found")
            End If
        End If

    End Sub

    Private Sub frmLoadProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        ' InStrRev is 1-based, so the trailing separator is kept. For example, "C:\App\bj.exe"
        ' gives "C:\App\".
        strFilePath = myAssembly.Location.Substring(0, InStrRev(myAssembly.Location, IO.Path.DirectorySeparatorChar))

        If bTrial Then
            txtPlayerName.Text = "Demo"
            txtPlayerName.Enabled = False
            btnBrowse.Enabled = False
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim intCount As Integer = 0
        Dim intEndPoint As Integer = -1

        OpenFileDialog1.Filter = "Profile Files|*.bjltc"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        strFileName = OpenFileDialog1.FileName
        If strFileName <> "" Then
            'Now we must extract the name of the profile to display as the "player name"
            For intCount = (strFileName.Length - 1) To 0 Step -1
                If strFileName.Substring(intCount, 1) = IO.Path.DirectorySeparatorChar Then
                    intEndPoint = intCount
                    ' This ends the loop after this pass, at the last separator.
                    intCount = 0
                End If
            Next

            ' The 7 skips the separator and drops ".bjltc". For example, "C:\P\Ann.bjltc" has
            ' length 14 and a separator at index 4, so Substring(5, 3) gives "Ann".
            txtPlayerName.Text = strFileName.Substring(intEndPoint + 1, strFileName.Length - intEndPoint - 7)
        End If
    End Sub

    Private Sub txtPlayerName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlayerName.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            btnLoad_Click(sender, e)
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            btnCancel_Click(sender, e)
        End If
    End Sub
End Class
