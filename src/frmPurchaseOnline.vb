Public Class frmPurchaseOnline

    ''' <summary>
    ''' Buys the full version from the online store. A paid purchase turns the running table into
    ''' the full version in place; otherwise the session stays a trial.
    ''' </summary>
    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        If OnlineStore.PurchaseFullVersion() Then
            For Each frmOpen As Form In Application.OpenForms
                If TypeOf frmOpen Is frmMain Then
                    CType(frmOpen, frmMain).RegistrationSuccessful()
                End If
            Next
            MsgBox("Thank you for your purchase. The full version is now unlocked.", MsgBoxStyle.Information, "Purchase Online")
        Else
            MsgBox("The purchase was not completed. You are still using the trial version.", MsgBoxStyle.Exclamation, "Purchase Online")
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
