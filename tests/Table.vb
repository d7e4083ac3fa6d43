Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the table as the program does and answers its dialogs as a user would.
''' </summary>
Friend Module Table

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    'The trial record as ValidateTrial keeps it
    Function TrialRecordFile() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "BlackjackLearnToCount", "Trial.dat")
    End Function

    'Starts the table on a new empty application-data folder, as a new user starts the program
    Function StartTable() As frmMain
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString))
        Dim frm As New frmMain
        frm.Show()
        Return frm
    End Function

    Function GetField(ByVal obj As Object, ByVal strName As String) As Object
        Return obj.GetType.GetField(strName, Hidden).GetValue(obj)
    End Function

    Sub SetField(ByVal obj As Object, ByVal strName As String, ByVal value As Object)
        obj.GetType.GetField(strName, Hidden).SetValue(obj, value)
    End Sub

    Function CallHidden(ByVal obj As Object, ByVal strName As String, ByVal ParamArray args() As Object) As Object
        Return obj.GetType.GetMethod(strName, Hidden).Invoke(obj, args)
    End Function

    ''' <summary>
    ''' Runs the action while a user answers each dialog it opens: the next handler gets it, and a
    ''' dialog with no handler left is closed. Returns each dialog's message box text or title.
    ''' </summary>
    Function WithDialogs(ByVal action As Action, ByVal ParamArray handlers() As Action(Of Form)) As List(Of String)
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim texts As New List(Of String)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms
                    If frm.Visible AndAlso Not known.Contains(frm) Then
                        known.Add(frm)
                        Dim fldMessage As FieldInfo = frm.GetType.GetField("msgbox_text", Hidden)
                        texts.Add(If(fldMessage Is Nothing, frm.Text, CStr(fldMessage.GetValue(frm))))
                        Dim handler As Action(Of Form) = If(texts.Count <= handlers.Length, handlers(texts.Count - 1), Sub(f) f.Close())
                        frm.BeginInvoke(New MethodInvoker(Sub() handler(frm)))
                        Exit For
                    End If
                Next
            End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Dispose()
        End Try
        Return texts
    End Function

    'Buys the full version through Options > Purchase Online, the store set to paid by this call
    Sub BuyFullVersion(ByVal frm As frmMain)
        OnlineStore.bPaid = True
        Try
            WithDialogs(AddressOf frm.mnuPurchaseOnline.PerformClick, Sub(f) CType(f, frmPurchaseOnline).btnPurchase.PerformClick())
        Finally
            OnlineStore.bPaid = False
        End Try
    End Sub

    'The $25 chip's click handler
    Public Const TwentyFiveChip As String = "pb25Chip_Click"

    'Clicks a chip, by default the $5 chip, which places a $5 bet
    Sub ClickChip(ByVal frm As frmMain, Optional ByVal strChip As String = "pb5Chip_Click")
        CallHidden(frm, strChip, Nothing, EventArgs.Empty)
    End Sub

    'Deals the next hand with these cards on top of the shoe, in the order the table deals them
    Sub DealFrom(ByVal frm As frmMain, ByVal ParamArray iCards() As Integer)
        Dim iDeck() As Integer = CType(GetField(frm, "iDeck"), Integer())
        For i As Integer = 0 To iCards.Length - 1
            Dim j As Integer = Array.IndexOf(iDeck, iCards(i))
            iDeck(j) = iDeck(i)
            iDeck(i) = iCards(i)
        Next
        SetField(frm, "iCurrentCard", 0)
        frm.btnDeal.PerformClick()
    End Sub

    'Makes a profile through File > Create Profile and returns its file
    Function CreateProfile(ByVal frm As frmMain, ByVal strName As String) As String
        WithDialogs(AddressOf frm.mnuCreateProfile.PerformClick,
                    Sub(f)
                        CType(f, frmCreateProfile).txtPlayerName.Text = strName
                        CType(f, frmCreateProfile).btnCreate.PerformClick()
                    End Sub)
        Return CStr(GetField(frm, "strProfileFileName"))
    End Function

    'Loads a profile through File > Load Profile; the trial fills in the name Demo itself
    Sub LoadProfile(ByVal frm As frmMain, Optional ByVal strName As String = Nothing)
        WithDialogs(AddressOf frm.mnuLoadProfile.PerformClick,
                    Sub(f)
                        If strName IsNot Nothing Then CType(f, frmLoadProfile).txtPlayerName.Text = strName
                        CType(f, frmLoadProfile).btnLoad.PerformClick()
                    End Sub)
    End Sub

End Module
