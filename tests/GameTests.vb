Imports Xunit

Public Class GameTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so every test gets its own form. Showing it in
    ''' the constructor runs its Load before any click, which the starting balance check relies on.
    ''' </summary>
    Private ReadOnly game As New frmBlackJack

    Public Sub New()
        game.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The help and about windows that some tests open are disposed before the game. ToArray
        ' copies the list first, because disposing a form removes it from OpenForms while the loop
        ' is still running.
        For Each window In Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot game).ToArray()
            window.Dispose()
        Next
        game.Dispose()
    End Sub

    ''' <summary>A is 11, J, Q and K are 10, others their number.</summary>
    Private Shared Function Value(ByVal card As String) As Integer
        If card = "A" Then Return 11
        If card = "J" OrElse card = "Q" OrElse card = "K" Then Return 10
        ' CInt throws on any text that is not A, J, Q, K or a number, so an unexpected card label
        ' fails the test here.
        Return CInt(card)
    End Function

    Private Sub Bet(ByVal amount As String)
        ' The form reads the stake from the text box when the send button is clicked, so the text
        ' must be set before the click.
        game.txtBet.Text = amount
        game.btnSendBet.PerformClick()
    End Sub

    Private ReadOnly Property YourCards As Label()
        Get
            ' Slots are in deal order, so after n hits the newest card sits at index n + 1.
            Return {game.lblYourCard1, game.lblYourCard2, game.lblyourcard3, game.lblyourcard4, game.lblyourcard5}
        End Get
    End Property

    ''' <summary>The table as GameOver leaves it, ready for the next bet.</summary>
    Private Sub AssertTableCleared()
        Assert.All(YourCards, Sub(card) Assert.Equal("", card.Text))
        Assert.Equal("", game.lblDealerCard1.Text)
        Assert.Equal("", game.lblyTotal.Text)
        Assert.Equal("", game.lblPot.Text)
        Assert.True(game.txtBet.Visible AndAlso game.btnSendBet.Visible AndAlso game.btnAllin.Visible AndAlso game.btnwalkaway.Visible)
        Assert.False(game.btnHit.Visible OrElse game.BtnHold.Visible)
    End Sub

    <Fact>
    Public Sub StartShowsTheTableWithOneHundredDollars()
        Assert.Equal("Black Jack", game.Text)
        Assert.Equal("$100", game.lblYourMoney.Text)
    End Sub

    <Fact>
    Public Sub ABetTakesTheStakeAndPutsTwiceItInThePot()
        Bet("20")
        Assert.Equal("$80", game.lblYourMoney.Text)
        ' The pot holds twice the stake. A $20 bet leaves $80 and puts $40 in the pot.
        Assert.Equal("$40", game.lblPot.Text)
        Assert.False(game.txtBet.Visible OrElse game.btnSendBet.Visible OrElse game.btnAllin.Visible OrElse game.btnwalkaway.Visible)
        Assert.True(game.btnDeal.Enabled)
    End Sub

    <Fact>
    Public Sub ABetThatIsNotANumberOrOverTheBalanceOrNotAboveZeroIsRefused()
        ' The inputs are not a number, empty, over the $100 balance, zero and negative.
        ' Assert.Single requires exactly one message box per refusal, and nothing is taken or
        ' dealt.
        For Each refused In {"abc", "", "101", "0", "-5"}
            Assert.Single(Answer(Sub() Bet(refused)))
            Assert.Equal("$100", game.lblYourMoney.Text)
            Assert.Equal("", game.lblPot.Text)
            Assert.True(game.txtBet.Visible)
            Assert.False(game.btnDeal.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub AllInStakesTheWholeBalance()
        game.btnAllin.PerformClick()
        Assert.Equal("$0", game.lblYourMoney.Text)
        ' All in on $100 leaves $0 and doubles it to a $200 pot.
        Assert.Equal("$200", game.lblPot.Text)
        Assert.True(game.btnDeal.Enabled)
    End Sub

    <Fact>
    Public Sub DealShowsTwoCardsEachWithTheDealersFirstHiddenAndTheirTotal()
        Bet("20")
        game.btnDeal.PerformClick()
        Assert.Equal("?", game.lblDealerCard1.Text)
        Assert.NotEqual("", game.lblDealerCard2.Text)
        Dim first = Value(game.lblYourCard1.Text), second = Value(game.lblYourCard2.Text)
        ' Two aces would make 22, so the second counts as 1 and the total is 12. Any other pair is
        ' a plain sum, so A and K give 21.
        If first = 11 AndAlso second = 11 Then second = 1
        Assert.Equal(CStr(first + second), game.lblyTotal.Text)
        Assert.True(game.btnHit.Visible AndAlso game.BtnHold.Visible)
        Assert.False(game.btnDeal.Enabled)
    End Sub

    <Fact>
    Public Sub HitDrawsUntilOverTwentyOneLosesOrFiveCardsWin()
        Bet("20")
        game.btnDeal.PerformClick()
        Dim messages As List(Of String)
        Dim hits = 0
        Do
            ' The total is read before the hit, to check below that the hit raised it.
            Dim total = CInt(game.lblyTotal.Text)
            messages = Answer(Sub() game.btnHit.PerformClick())
            hits += 1
            ' Any message box means the hand ended on this hit, by going over or by a fifth card.
            If messages.Count > 0 Then Exit Do
            ' After the first hit, index 2 (the third card) must be filled and index 3 must still
            ' be empty.
            Assert.Equal("", YourCards(hits + 2).Text)
            Assert.True(CInt(game.lblyTotal.Text) > total AndAlso CInt(game.lblyTotal.Text) <= 21)
            Assert.NotEqual("", YourCards(hits + 1).Text)
        Loop
        If messages(0) = "You Went Over! You lose!" Then
            ' Going over keeps only the stake that was taken: $100 - $20 = $80.
            Assert.Equal("$80", game.lblYourMoney.Text)
        Else
            Assert.Equal({"You Win, with Five Cards, and still under 21!"}, messages)
            ' Two dealt cards plus three hits make five. The $40 pot returns to the $80 balance,
            ' giving $120.
            Assert.Equal(3, hits)
            Assert.Equal("$120", game.lblYourMoney.Text)
        End If
        AssertTableCleared()
    End Sub

    <Fact>
    Public Sub HoldLetsTheDealerDrawThenPaysTheWinnerAndFiveDealerCardsWin()
        ' Dealer cards are random, so the test plays up to 300 hands until the dealer wins with
        ' five cards.
        For hand = 1 To 300
            ' New game resets the balance to $100, so each hand's $80 or $120 expectation holds.
            game.mnuNewGame.PerformClick()
            Bet("20")
            game.btnDeal.PerformClick()
            Dim yours = CInt(game.lblyTotal.Text)
            Dim messages = Answer(Sub() game.BtnHold.PerformClick())
            If messages(0) = "Dealer Went Over! You Win!" Then
                Assert.Equal("$120", game.lblYourMoney.Text)
            ElseIf messages(0) = "Dealer Wins With 5 Cards and Under 21" Then
                Assert.DoesNotContain(messages, Function(m) m.StartsWith("Dealer Had"))
                Assert.Equal("$80", game.lblYourMoney.Text)
                AssertTableCleared()
                Return
            Else
                Assert.Equal("Dealer Holds", messages(0))
                ' A second message such as "Dealer Had: 17 And You Had: 19 You Win!" splits on
                ' spaces with the dealer's total at index 2.
                Dim dealers = CInt(messages(1).Split(" "c)(2))
                ' Ties go to the dealer. At 18 against 18, youWin is False and the balance ends at
                ' $80.
                Dim youWin = dealers < yours
                Assert.Equal("Dealer Had: " & dealers & " And You Had: " & yours & If(youWin, " You Win!", " You lose!"), messages(1))
                Assert.Equal(If(youWin, "$120", "$80"), game.lblYourMoney.Text)
            End If
            AssertTableCleared()
        Next
        Assert.Fail("the dealer never drew five cards")
    End Sub

    <Fact>
    Public Sub LosingTheLastDollarOffersANewGameAtOneHundred()
        ' An all-in hand that is lost empties the balance. Hands repeat until one is lost by
        ' hitting.
        For hand = 1 To 100
            game.mnuNewGame.PerformClick()
            game.btnAllin.PerformClick()
            game.btnDeal.PerformClick()
            Dim messages As New List(Of String)
            Do While game.btnHit.Visible
                ' "Yes" answers the play-again box, and the loop stops once the hit button is
                ' hidden.
                messages.AddRange(Answer(Sub() game.btnHit.PerformClick(), "Yes"))
            Loop
            If messages.Contains("Want to Play Again?") Then
                Assert.Equal("Game Over", messages(1))
                Assert.Equal("$100", game.lblYourMoney.Text)
                Return
            End If
        Next
        Assert.Fail("no hand was lost")
    End Sub

    <Fact>
    Public Sub NewGameBringsBackOneHundredAndClearsTheTable()
        Bet("20")
        game.btnDeal.PerformClick()
        game.mnuNewGame.PerformClick()
        Assert.Equal("$100", game.lblYourMoney.Text)
        AssertTableCleared()
    End Sub

    <Fact>
    Public Sub WalkAwayExitAndClosingAskFirstAndNoKeepsTheGame()
        ' The button, the menu and closing the form each ask once, and "No" keeps the form open.
        For Each leave As Action In {Sub() game.btnwalkaway.PerformClick(), Sub() game.mnuExit.PerformClick(), Sub() game.Close()}
            Assert.Equal({"Are You Sure You Want To Leave?"}, Answer(leave, "No"))
            Assert.True(game.Visible)
        Next
    End Sub

    <Fact>
    Public Sub HelpScreenOpensTheRules()
        game.mnuHelpScreen.PerformClick()
        ' Single also fails if more than one help window is open.
        Dim help = Application.OpenForms.OfType(Of frmHelp)().Single()
        Assert.StartsWith("Object: To have the closest total card value to 21", help.lblHelp.Text)
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersionAndOpensAgainAfterOk()
        Dim program = GetType(frmBlackJack).Assembly.GetName()
        ' Two rounds check that OK closes the box and that it opens again. Single would fail if
        ' the first box were still open.
        For Each time In {1, 2}
            game.mnuAbout.PerformClick()
            Dim about = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.Equal(program.Name & vbCrLf & "Version " & program.Version.ToString, about.lblAbout.Text)
            about.btnOK.PerformClick()
        Next
    End Sub
End Class
