' Runs a one-player blackjack table on a Windows form, where the player bets from a bankroll
' against a computer dealer. Betting, through SendBet or the all-in button, moves the stake out of
' the bankroll into a pot worth twice the bet and enables Deal. Deal gives each side two cards,
' Hit adds up to three more to the player, and hold plays out the dealer's draws and decides the
' hand. Every finished hand goes through GameOver, which pays the pot on a win, clears the cards
' and labels, and reopens betting. Walking away, closing the window or the Exit menu all run quit,
' which records a score and ends the program once the player confirms.
Option Strict On
Public Class frmBlackJack

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmBlackJack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The bankroll starts at 100 here; the betting controls' starting visibility comes from
        ' the designer, not from this code.
        InitalizeGame()

    End Sub
    ''' <summary>
    ''' ycards counts the player's cards dealt (2 to 5). pcCards counts the dealer's cards, but hold
    ''' sets it to 6 once the fifth card is drawn.
    ''' </summary>
    Private ytotal As Integer
    Private ycards As Integer
    Private pcCards As Integer
    Private pcTotal As Integer
    ''' <summary>
    ''' Each slot holds a card's point value after mapping, with 0 for a slot not yet dealt. This
    ''' lets GetUserTotal and GetDealerTotal sum all five slots without checking how many were
    ''' dealt.
    ''' </summary>
    Dim ycard1 As Integer
    Dim ycard2 As Integer
    Dim ycard3 As Integer
    Dim ycard4 As Integer
    Dim ycard5 As Integer
    Dim pcCard1 As Integer
    Dim pcCard2 As Integer
    Dim pcCard3 As Integer
    Dim pcCard4 As Integer
    Dim pcCard5 As Integer
    ''' <summary>
    ''' Hit and hold set these outcome flags, and GameOver clears them.
    ''' </summary>
    Dim youlose As Boolean
    Dim youwin As Boolean
    Private dealerholds As Boolean
    Private dealerbusted As Boolean
    Private yourmoney As Single
    Private bet As Single
    ''' <summary>
    ''' The pot is twice the bet. A win adds the whole pot to the bankroll, so a bet of 20 turns 100
    ''' into 80 and then 120.
    ''' </summary>
    Private pot As Single


    Private Sub InitalizeGame()
        'Start Game
        yourmoney = 100
        lblYourMoney.Text = "$" & yourmoney
    End Sub
    ''' <summary>
    ''' WinLose 1 pays the pot and 0 runs the out-of-money check. Any other value, such as 3 from
    ''' New Game, only resets the table.
    ''' </summary>
    Private Sub GameOver(ByVal WinLose As Integer)

        btnHit.Visible = False
        BtnHold.Visible = False

        txtBet.Visible = True

        ' The pot must be paid here, before it is zeroed further down; otherwise a win would add
        ' nothing.
        If WinLose = 1 Then YouWinProc() 'if dealer busts then winlose = 1

        btnSendBet.Visible = True
        lblMakeYourBet.Visible = True
        btnAllin.Visible = True
        picChips.Visible = False


        youwin = False

        ycard1 = 0
        ycard2 = 0
        ycard3 = 0
        ycard4 = 0
        ycard5 = 0
        pcCard1 = 0
        pcCard2 = 0
        pcCard3 = 0
        pcCard4 = 0
        pcCard5 = 0

        lblYourCard1.Text = ""
        lblYourCard2.Text = ""
        lblyourcard3.Text = ""
        lblyourcard4.Text = ""
        lblyourcard5.Text = ""
        lblDealerCard1.Text = ""
        lblDealerCard2.Text = ""
        lblDealerCard3.Text = ""
        lblDealerCard4.Text = ""
        lblDealerCard5.Text = ""


        lblyTotal.Text = ""

        ytotal = 0

        ' ycards is not reset here because Deal sets both counters to 2.
        pcCards = 2

        pot = 0
        lblPot.Text = ""


        txtBet.Text = ""
        dealerbusted = False
        dealerholds = False

        btnwalkaway.Visible = True

        ' This runs after the table reset, so it sees the bankroll already reduced by the lost
        ' stake. It only acts when the bankroll is exactly 0.
        If WinLose = 0 Then YouLoseProc() 'if your busted winlose = 0

        youwin = False
        youlose = False

        lblYourMoney.Text = "$" & yourmoney

    End Sub
    Private Sub YouWinProc()

        yourmoney = yourmoney + pot


    End Sub
    Private Sub YouLoseProc()
        ' Answering Yes refills the bankroll to 100. Answering No ends the process through End.
        If yourmoney = 0 Then
            MessageBox.Show("Game Over")
            MessageBox.Show("Please Play Again, Better Luck next time!")
            If MessageBox.Show("Want to Play Again?", "Play Again?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                yourmoney = 100

            Else
                MessageBox.Show("Thanks For Playing!")
                End
            End If
        End If
    End Sub
    ''' <summary>
    ''' A bet is accepted only when the text is numeric and 0 &lt; bet &lt;= bankroll. On any
    ''' rejection the method exits before changing any state, so Deal stays disabled.
    ''' </summary>
    Private Sub SendBet()
        If Not IsNumeric(txtBet.Text) Then
            MessageBox.Show("Please Enter A Valid Bet!")
            Exit Sub
        End If
        bet = CSng(txtBet.Text)
        If bet > yourmoney Then
            MessageBox.Show("You Can't Bet More Then You Have!")
            Exit Sub
        ElseIf bet <= 0 Then
            MessageBox.Show("You Can't Bet Less Then Zero!")
            Exit Sub
        End If
        btnDeal.Enabled = True
        ' The stake leaves the bankroll now and is not refunded on a loss. With a bankroll of 100
        ' and a bet of 25, the bankroll becomes 75 and the pot 50.
        yourmoney = yourmoney - bet
        pot = bet * 2
        lblYourMoney.Text = "$" & yourmoney
        lblPot.Text = "$" & pot
        txtBet.Visible = False
        btnSendBet.Visible = False
        lblMakeYourBet.Visible = False
        btnwalkaway.Visible = False
        btnAllin.Visible = False
        picChips.Visible = True

    End Sub

    Private Sub btnSendBet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendBet.Click
        SendBet()

    End Sub
    Private Sub Deal()

        ' Randomize reseeds the generator from the system timer on each call.
        Randomize()

        btnHit.Enabled = True
        BtnHold.Enabled = True


        ' Rnd() is in [0,1), so Rnd()*12+1 is in [1,13) and CInt rounds it to a rank from 1 to 13.
        ' Rank 1 is shown as A, and ranks 11 to 13 as J, Q and K, each worth 10.
        ycard1 = CInt(Rnd() * 12 + 1)
        ycard2 = CInt(Rnd() * 12 + 1)

        ' The dealer's hidden card uses Rnd()*9+1, giving 1 to 10, and is never mapped. So its
        ' face value is its point value, and it stays 1 rather than 11.
        pcCard1 = CInt(Rnd() * 9 + 1)
        pcCard2 = CInt(Rnd() * 12 + 1)

        ' A first ace is stored as 11.
        If ycard1 = 1 Then
            lblYourCard1.Text = "A"
            ycard1 = 11
        ElseIf ycard1 = 11 Then
            lblYourCard1.Text = "J"
            ycard1 = 10
        ElseIf ycard1 = 12 Then
            lblYourCard1.Text = "Q"
            ycard1 = 10
        ElseIf ycard1 = 13 Then
            lblYourCard1.Text = "K"
            ycard1 = 10
        Else
            lblYourCard1.Text = CStr(ycard1)
        End If

        If ycard2 = 1 Then
            lblYourCard2.Text = "A"
            ' A second ace counts 11 only if the first card was not an ace. With two aces the
            ' stored values are 11 and 1, for a total of 12.
            If ycard1 <> 11 Then ycard2 = 11
        ElseIf ycard2 = 11 Then
            lblYourCard2.Text = "J"
            ycard2 = 10
        ElseIf ycard2 = 12 Then
            lblYourCard2.Text = "Q"
            ycard2 = 10
        ElseIf ycard2 = 13 Then
            lblYourCard2.Text = "K"
            ycard2 = 10
        Else
            lblYourCard2.Text = CStr(ycard2)
        End If


        ' The dealer's aces stay at 1 point.
        If pcCard2 = 1 Then
            lblDealerCard2.Text = "A"
        ElseIf pcCard2 = 11 Then
            lblDealerCard2.Text = "J"
            pcCard2 = 10
        ElseIf pcCard2 = 12 Then
            lblDealerCard2.Text = "Q"
            pcCard2 = 10
        ElseIf pcCard2 = 13 Then
            lblDealerCard2.Text = "K"
            pcCard2 = 10
        Else
            lblDealerCard2.Text = CStr(pcCard2)
        End If

        ycards = 2
        pcCards = 2

        ' The hole card stays hidden as "?" until hold reveals it, when the dealer busts or holds.
        lblDealerCard1.Text = "?"

        ' pcTotal here covers only the first two cards. hold then draws while this total is 16 or
        ' less.
        pcTotal = pcCard1 + pcCard2
        ytotal = ycard1 + ycard2
        lblyTotal.Text = CStr(ytotal)
        btnDeal.Enabled = False
        btnHit.Visible = True
        BtnHold.Visible = True

    End Sub

    Private Sub btnDeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeal.Click

        Deal()
    End Sub

    ''' <summary>
    ''' Each hit fills the next empty slot: card 3, then 4, then 5. Aces drawn here keep their value
    ''' of 1.
    ''' </summary>
    Private Sub Hit()

        Randomize()


        If ycards = 2 Then
            ycard3 = CInt(Rnd() * 12 + 1)
            ycards = ycards + 1
        ElseIf ycards = 3 Then
            ycard4 = CInt(Rnd() * 12 + 1)
            ycards = ycards + 1
        ElseIf ycards = 4 Then
            ycard5 = CInt(Rnd() * 12 + 1)
            ycards = ycards + 1
        End If


        ' Labels for slots 3 to 5 are rebuilt from the stored values on every hit. A slot still at
        ' 0 falls to the last branch and is blanked.
        If ycard3 = 1 Then
            lblyourcard3.Text = "A"
        ElseIf ycard3 = 11 Then
            lblyourcard3.Text = "J"
            ycard3 = 10
        ElseIf ycard3 = 12 Then
            lblyourcard3.Text = "Q"
            ycard3 = 10
        ElseIf ycard3 = 13 Then
            lblyourcard3.Text = "K"
            ycard3 = 10
        Else
            lblyourcard3.Text = CStr(ycard3)
        End If
        If ycard4 = 1 Then
            lblyourcard4.Text = "A"
        ElseIf ycard4 = 11 Then
            lblyourcard4.Text = "J"
            ycard4 = 10
        ElseIf ycard4 = 12 Then
            lblyourcard4.Text = "Q"
            ycard4 = 10
        ElseIf ycard4 = 13 Then
            lblyourcard4.Text = "K"
            ycard4 = 10
        ElseIf ycard4 > 1 And ycard4 < 11 Then
            lblyourcard4.Text = CStr(ycard4)
        Else
            lblyourcard4.Text = ""
        End If
        If ycard5 = 1 Then
            lblyourcard5.Text = "A"
        ElseIf ycard5 = 11 Then
            lblyourcard5.Text = "J"
            ycard5 = 10
        ElseIf ycard5 = 12 Then
            lblyourcard5.Text = "Q"
            ycard5 = 10
        ElseIf ycard5 = 13 Then
            lblyourcard5.Text = "K"
            ycard5 = 10
        ElseIf ycard5 > 1 And ycard5 < 11 Then
            lblyourcard5.Text = CStr(ycard5)
        Else
            lblyourcard5.Text = ""
        End If

        ytotal = GetUserTotal()
        lblyTotal.Text = CStr(ytotal)
        ' Reaching five cards at 21 or less wins at once. If the fifth card goes over 21, the next
        ' check makes it a loss instead.
        If ycards = 5 And ytotal <= 21 Then
            MessageBox.Show("You Win, with Five Cards, and still under 21!")
            youwin = True
        End If

        If ytotal > 21 Then
            MessageBox.Show("You Went Over! You lose!")
            youlose = True
        End If
        ' Only one of the two flags can be set here, so at most one GameOver call runs.
        If youwin = True Then GameOver(1) 'Game Over winlose=1: Win Message
        If youlose = True Then GameOver(0) 'Game Over winlose=0: Lose Message

    End Sub

    Private Sub btnHit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHit.Click
        Hit()

    End Sub
    Private Sub hold()

        Randomize()

        ' The dealer draws while its total is 16 or less and it has fewer than six cards. Hit and
        ' Hold are disabled first so the player cannot act during the dealer's turn.
        btnHit.Enabled = False
        BtnHold.Enabled = False
        'dealers turn
        Do While (pcTotal <= 16) And pcCards < 6
            ' DoEvents and Refresh repaint each new dealer card as it is drawn within this single
            ' click handler.
            System.Windows.Forms.Application.DoEvents()


            If pcCards = 2 Then
                pcCard3 = CInt(Rnd() * 12 + 1)
                pcCards = pcCards + 1
            ElseIf pcCards = 3 Then
                pcCard4 = CInt(Rnd() * 12 + 1)
                pcCards = pcCards + 1
            ElseIf pcCards = 4 Then
                pcCard5 = CInt(Rnd() * 12 + 1)
                pcCards = pcCards + 1
            End If
            ' Jumping the count from 5 to 6 stops the loop after the fifth card, even when the
            ' total is still 16 or less.
            If pcCards = 5 Then
                pcCards = 6
            End If

            If pcCard3 = 1 Then
                lblDealerCard3.Text = "A"
                Me.Refresh()
            ElseIf pcCard3 = 11 Then

                lblDealerCard3.Text = "J"
                pcCard3 = 10
                Me.Refresh()
            ElseIf pcCard3 = 12 Then
                lblDealerCard3.Text = "Q"
                pcCard3 = 10
                Me.Refresh()
            ElseIf pcCard3 = 13 Then
                lblDealerCard3.Text = "K"
                pcCard3 = 10
                Me.Refresh()
            ElseIf pcCard3 > 1 And pcCard3 < 11 Then
                lblDealerCard3.Text = CStr(pcCard3)
                Me.Refresh()

            End If
            If pcCard4 = 1 Then
                lblDealerCard4.Text = "A"
                Me.Refresh()
            ElseIf pcCard4 = 11 Then

                lblDealerCard4.Text = "J"
                pcCard4 = 10
                Me.Refresh()
            ElseIf pcCard4 = 12 Then
                lblDealerCard4.Text = "Q"
                pcCard4 = 10
                Me.Refresh()
            ElseIf pcCard4 = 13 Then
                lblDealerCard4.Text = "K"
                pcCard4 = 10
                Me.Refresh()
            ElseIf pcCard4 > 1 And pcCard4 < 11 Then
                lblDealerCard4.Text = CStr(pcCard4)
                Me.Refresh()

            End If
            If pcCard5 = 1 Then
                lblDealerCard5.Text = "A"
                Me.Refresh()
            ElseIf pcCard5 = 11 Then

                lblDealerCard5.Text = "J"
                pcCard5 = 10
                Me.Refresh()
            ElseIf pcCard5 = 12 Then
                lblDealerCard5.Text = "Q"
                pcCard5 = 10
                Me.Refresh()
            ElseIf pcCard5 = 13 Then
                lblDealerCard5.Text = "K"
                pcCard5 = 10
                Me.Refresh()
            ElseIf pcCard5 > 1 And pcCard5 < 11 Then
                lblDealerCard5.Text = CStr(pcCard5)
                Me.Refresh()

            End If
            ' The total is recomputed from all five slots, because the mapping above may have
            ' changed drawn J, Q and K cards to 10.
            pcTotal = GetDealerTotal()
        Loop


        ' The count is set to 6 once the fifth card is drawn, which ends the loop above.
        If pcCards = 6 And pcTotal <= 21 Then
            MessageBox.Show("Dealer Wins With 5 Cards and Under 21")
            youlose = True
        End If
        ' Any total of 17 to 21, including a five-card hand, marks the dealer as holding. Only a
        ' total over 21 counts as a bust.
        If pcTotal > 21 Then
            lblDealerCard1.Text = CStr(pcCard1)
            MessageBox.Show("Dealer Went Over! You Win!")
            youwin = True
            dealerbusted = True
        ElseIf pcTotal > 16 Then
            MessageBox.Show("Dealer Holds")
            lblDealerCard1.Text = CStr(pcCard1)
            dealerholds = True

        End If

        ' The comparison runs only when the dealer stood without busting and the five-card rule
        ' has not already decided the hand. A tie goes to the dealer: at 18 against 18, the player
        ' loses.
        If dealerholds = True And dealerbusted = False And youlose = False Then
            If pcTotal >= ytotal And youwin = False Then
                MessageBox.Show("Dealer Had: " & pcTotal & " And You Had: " & ytotal & " You lose!")
                youlose = True
            Else
                MessageBox.Show("Dealer Had: " & pcTotal & " And You Had: " & ytotal & " You Win!")
                youwin = True
            End If
        End If
        If youwin = True Then GameOver(1)
        If youlose = True Then GameOver(0)

    End Sub

    ''' <summary>
    ''' Slots not dealt are 0, so they add nothing.
    ''' </summary>
    Private Function GetDealerTotal() As Integer
        Return pcCard1 + pcCard2 + pcCard3 + pcCard4 + pcCard5
    End Function

    Private Sub BtnHold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHold.Click
        hold()

    End Sub
    Private Function GetUserTotal() As Integer
        Return ycard1 + ycard2 + ycard3 + ycard4 + ycard5
    End Function

    Private Sub btnwalkaway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnwalkaway.Click
        quit()
    End Sub
    ''' <summary>
    ''' A single-line If includes the statements after its colon, so End runs only for the first
    ''' tier whose limit the bankroll meets. For example, 300 shows "made $200" in the first tier
    ''' and exits. Answering No returns with no other effect.
    ''' </summary>
    Private Sub quit()
        If MessageBox.Show("Are You Sure You Want To Leave?", "Walk Away", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            ' CInt rounds the bankroll to a whole number before it is passed to addScoreToList.
            addScoreToList(CInt(yourmoney), InputBox("Please Enter Your Name For The High Scores"))

            If yourmoney <= 500 Then MessageBox.Show("That Was Pathetic! You only made $" & yourmoney - 100 & " On Top of the $100 you started with!") : End
            If yourmoney <= 1000 Then MessageBox.Show("You are average! You made $" & yourmoney - 100 & " On Top of the $100 you started with!") : End
            If yourmoney <= 2000 Then MessageBox.Show(" You are above average! You made $" & yourmoney - 100 & " On Top of the $100 you started with") : End
            If yourmoney <= 3500 Then MessageBox.Show("You are almost a pro! You made " & yourmoney - 100 & " On Top of the $100 you started with!") : End
            If yourmoney > 3500 Then MessageBox.Show("You beat the pros! You made $" & yourmoney - 100 & " On Top of the $100 you started with!")
            End
        End If
    End Sub

    Private Sub btnAllin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllin.Click
        ' Going all in commits the whole bankroll with no validation. It sets the same state and
        ' control visibility that SendBet sets after a valid bet.
        bet = yourmoney
        btnDeal.Enabled = True
        yourmoney = 0
        pot = bet * 2
        lblYourMoney.Text = "$" & yourmoney
        lblPot.Text = "$" & pot
        txtBet.Visible = False
        btnSendBet.Visible = False
        lblMakeYourBet.Visible = False
        btnAllin.Visible = False
        btnwalkaway.Visible = False
        picChips.Visible = True

    End Sub


    ''' <summary>
    ''' Closing the window asks the same walk away question and records the score when the player
    ''' answers Yes; No keeps the game open.
    ''' </summary>
    Private Sub frmBlackJack_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancel can be set every time, because a Yes answer in quit reaches End before this line
        ' runs.
        quit()
        e.Cancel = True
    End Sub

    Private Sub mnuHelpScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpScreen.Click
        Dim helpScreen As New frmHelp
        helpScreen.Show()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        quit()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        AboutBox1.Show()
    End Sub

    Private Sub mnuHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHighScores.Click
        MessageBox.Show("High Scores:" & vbCrLf & GenerateHighScoreList(5))
    End Sub

    Private Sub mnuNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewGame.Click
        ' InitalizeGame resets the bankroll to 100. GameOver(3) then clears the table and reopens
        ' betting, with neither win nor loss handling.
        InitalizeGame()
        GameOver(3)
    End Sub
End Class
