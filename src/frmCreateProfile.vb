Public Class frmCreateProfile

#Region "Variables and classes"
    Dim strFilePath As String
    Dim strFileName As String = ""

    'declare Me form for others to call: 
    Dim frmCallingForm As frmMain
#End Region

    'Called from frmMain, which receives the new profile's name and file
    Public Sub New(ByVal frmNewCallingForm As frmMain)
        InitializeComponent()
        frmCallingForm = frmNewCallingForm
    End Sub

    ''' <summary>
    ''' Writes a new profile file in the program's folder. Its first line is its own full path,
    ''' which is what frmLoadProfile checks when the profile is loaded again.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If txtPlayerName.Text.Length = 0 Then
            MsgBox("You must enter a profile name")
        Else
            strFileName = strFilePath & txtPlayerName.Text & ".bjltc"

            If System.IO.File.Exists(strFileName) Then
                MsgBox("A profile with that name already exists")
            Else
                Dim fil As New System.IO.StreamWriter(strFileName)
                fil.WriteLine(strFileName)
                fil.Close()
                frmCallingForm.SetProfileName(txtPlayerName.Text)
                frmCallingForm.SetProfileFileName(strFileName)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub frmCreateProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        strFilePath = myAssembly.Location.Substring(0, InStrRev(myAssembly.Location, IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
