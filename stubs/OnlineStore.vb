' Stand-in for the online store, the billing service outside the program that sells the full
' version. It takes no payment and answers unpaid; only a test's own call sets bPaid.
Friend Class OnlineStore

    Friend Shared bPaid As Boolean = False

    ''' <summary>
    ''' Asks the store to sell the full version; True only when the purchase is paid.
    ''' </summary>
    Friend Shared Function PurchaseFullVersion() As Boolean
        Return bPaid
    End Function

End Class
