' Each test drives the form as a user would: it shows TPcalc, types into controls found by name,
' clicks with PerformClick and reads the result label.
Public Class TPcalcTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it afterwards, so every
    ''' test starts on a newly created form with no inputs carried over from another test.
    ''' </summary>
    Private ReadOnly Form As New TPcalc()

    Public Sub New()
        ' The form must be shown, because a control's Visible property reads False while its
        ' parent form is hidden, and the Visible asserts below would then fail.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Function Find(name As String) As Control
        ' Passing True searches nested containers too, such as controls inside tab pages. Indexing
        ' (0) throws when no control has that name.
        Return Form.Controls.Find(name, True)(0)
    End Function

    Private Sub Type(name As String, text As String)
        Find(name).Text = text
    End Sub

    Private Sub Click(name As String)
        CType(Find(name), Button).PerformClick()
    End Sub

    ' Clicks while a timer closes the modal MsgBox; returns its message (Mono's message box keeps
    ' it in msgbox_text), or Nothing when no message box opened.
    Private Function ClickForMessage(name As String) As String
        Dim message As String = Nothing
        ' A Windows Forms timer ticks on the UI thread. The modal message box keeps pumping
        ' messages, so the tick can run while Click is still blocked inside it.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' Any open form other than the one under test is taken to be the message box.
                For Each open As Form In Application.OpenForms
                    If open IsNot Form Then
                        ' The timer is stopped before the box is closed, so a later tick cannot
                        ' close something else.
                        timer.Stop()
                        message = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        ' Click returns only after the box is closed. If no box opens, the timer is disposed
        ' before it ticks and message stays Nothing.
        Click(name)
        timer.Dispose()
        Return message
    End Function

    <Fact>
    Public Sub HitsToOneHundredWithOneWeapon()
        Type("WeaponDelay", "240")
        Click("Go")
        Assert.Equal("16 Hits to 100 TP", Find("Output").Text)
        CType(Find("Strap"), CheckBox).Checked = True
        Click("Go")
        ' Checking Strap alone raises the count from 16 to 17 at the same 240 delay.
        Assert.Equal("17 Hits to 100 TP", Find("Output").Text)
    End Sub

    <Fact>
    Public Sub StoreTPFieldAddsItsPercentUntilHidden()
        Click("Storebutton")
        Assert.True(Find("Store").Visible)
        Type("WeaponDelay", "240")
        ' The prompt left in the Store TP field counts as 0.
        Click("Go")
        Assert.Equal("16 Hits to 100 TP", Find("Output").Text)
        Type("Store", "10")
        Click("Go")
        Assert.Equal("15 Hits to 100 TP", Find("Output").Text)
        ' Hiding the field removes its effect even though "10" is still typed in it, so the result
        ' goes back to 16.
        Click("Storebutton")
        Assert.False(Find("Store").Visible)
        Click("Go")
        Assert.Equal("16 Hits to 100 TP", Find("Output").Text)
    End Sub

    <Fact>
    Public Sub DualWieldReducesTheSummedDelay()
        Click("DualW")
        Assert.True(Find("DualText").Visible And Find("TraitLevel").Visible And Find("Sarashi").Visible)
        Type("WeaponDelay", "240")
        Type("DualText", "240")
        Type("TraitLevel", "3")
        Click("Go")
        ' With dual wield on, the result also gives attack rounds at half the hits: 11 / 2 = 5.5,
        ' and further down 10 / 2 = 5 and 16 / 2 = 8.
        Assert.Equal("11 Hits to 100 TP or 5.5 Attack Rounds", Find("Output").Text)
        Type("TraitLevel", "0")
        For Each gear In {"Sarashi", "Chain", "Koga", "Suppa"}
            CType(Find(gear), CheckBox).Checked = True
        Next
        Click("Go")
        Assert.Equal("10 Hits to 100 TP or 5 Attack Rounds", Find("Output").Text)
    End Sub

    <Fact>
    Public Sub DualWieldWithoutSecondDelayUsesTheFirstWeapon()
        Click("DualW")
        Type("WeaponDelay", "240")
        Type("TraitLevel", "0")
        Click("Go")
        Assert.Equal("16 Hits to 100 TP or 8 Attack Rounds", Find("Output").Text)
        ' Both runs give the same 16 hits as a single 240 weapon, once with the second delay left
        ' as it was and once cleared.
        Type("DualText", "")
        Click("Go")
        Assert.Equal("16 Hits to 100 TP or 8 Attack Rounds", Find("Output").Text)
    End Sub

    ' Hits and delay typed on the "Store TP" tab, then Go2; returns the result label.
    Private Function StoreTPNeeded(hits As String, delay As String) As String
        ' The tab is selected before typing, so the inputs are on the page being shown.
        CType(Find("Tabs"), TabControl).SelectedIndex = 1
        Type("HitsNo", hits)
        Type("Delay2", delay)
        Click("Go2")
        Return Find("Out2").Text
    End Function

    <Fact>
    Public Sub StoreTPNeededForDesiredHits()
        ' At 240 delay, 20 hits need 0 Store TP and 15 hits need 5.
        Assert.Equal("0 Store TP needed", StoreTPNeeded("20", "240"))
        Assert.Equal("5 Store TP needed", StoreTPNeeded("15", "240"))
    End Sub

    <Fact>
    Public Sub EachOtherDelayTierGivesItsStoreTPNeeded()
        Assert.Equal("7 Store TP needed", StoreTPNeeded("20", "150"))
        Assert.Equal("5 Store TP needed", StoreTPNeeded("8", "460"))
        Assert.Equal("6 Store TP needed", StoreTPNeeded("7", "500"))
        Assert.Equal("17 Store TP needed", StoreTPNeeded("5", "900"))
    End Sub

    <Fact>
    Public Sub GoWithMissingInputShowsItsMessage()
        ' The same message appears when the delay was never typed and when it was typed empty.
        Assert.Equal("No Weapon Delay Entered", ClickForMessage("Go"))
        Type("WeaponDelay", "")
        Assert.Equal("No Weapon Delay Entered", ClickForMessage("Go"))
        Assert.Equal("", Find("Output").Text)
        ' A trait level outside 0 to 4 shows its message, and nothing is worked out.
        Click("DualW")
        Type("WeaponDelay", "240")
        ' The trait level was never typed after enabling dual wield, so this message shows.
        Assert.Equal("Enter Dual Weild Level", ClickForMessage("Go"))
        Assert.Equal("", Find("Output").Text)
        CType(Find("Tabs"), TabControl).SelectedIndex = 1
        ' Go2 with neither hits nor delay typed shows its own message.
        Assert.Equal("Enter Desired Number of Hits and Weapon Delay", ClickForMessage("Go2"))
    End Sub
End Class
