Public Class frmLesson9

    Private strProfileFileName As String
    Private strProfileName As String

    ''' <summary>
    ''' Takes the profile file path first and the profile name second, the same order frmLesson8
    ''' uses; both are stored unchanged.
    ''' </summary>
    Public Sub New(ByVal strProfileFN As String, ByVal strProfileN As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        strProfileFileName = strProfileFN
        strProfileName = strProfileN

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
