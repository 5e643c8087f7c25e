''' <summary>
''' Help window that fills its label with the rules and betting text when it loads. Its button shows
''' the top five high scores in a message box.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblHelp.Text = "Object: To have the closest total card value to 21 without going over.  If you have 22 or higher, you've gone bust and have lost. In case of a tie the dealer always wins. "
        lblHelp.Text += "If you Have 5 Cards, And Your are still under or equal to 21, you will automaticly win."
        lblHelp.Text += vbCrLf & vbCrLf & "Betting: You bet before you recieve your cards, the pot is double your bet, if you loose the dealer wins the pot. if you loose the dealer will win the pot, if you win you will get the pot. The game is over when you are out of money"
    End Sub

    Private Sub btnHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHighScores.Click
        ' Each returned entry already ends in a CRLF, so the list goes straight under the heading.
        MessageBox.Show("High Scores:" & vbCrLf & GenerateHighScoreList(5))
    End Sub
End Class
