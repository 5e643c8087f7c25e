Imports System.IO
Imports Xunit

Public Class ScoresTests
    <Fact>
    Public Sub AddingAScoreRaisesTheCountAndAppendsTheEntry()
        ' The file's first line is the entry count, then one "name, score" line each. Two
        ' additions raise 1 to 3 and append in call order.
        InScoresFolder("1" & vbCrLf & "Ann, 150",
            Sub()
                addScoreToList(80, "Bob")
                addScoreToList(300, "Cy")
                Assert.Equal({"3", "Ann, 150", "Bob, 80", "Cy, 300"}, File.ReadAllLines("scores.txt"))
            End Sub)
        ' With a trailing line break after the count, the new entry follows with no blank line.
        InScoresFolder("0" & vbCrLf,
            Sub()
                addScoreToList(80, "Bob")
                Assert.Equal({"1", "Bob, 80"}, File.ReadAllLines("scores.txt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheListComesBackHighestFirstAndCutToTheNumberAsked()
        InScoresFolder("6" & vbCrLf & "Ann, 150" & vbCrLf & "Bob, 80" & vbCrLf & "Cy, 300" & vbCrLf & "Di, 5" & vbCrLf & "Ed, 1000" & vbCrLf & "Flo, 120",
            Sub()
                ' Six entries cut to five, highest first, so "Di, 5" is dropped. Every line ends
                ' with a line break.
                Assert.Equal("Ed, 1000" & vbCrLf & "Cy, 300" & vbCrLf & "Ann, 150" & vbCrLf & "Flo, 120" & vbCrLf & "Bob, 80" & vbCrLf, GenerateHighScoreList(5))
                Assert.Equal("Ed, 1000" & vbCrLf, GenerateHighScoreList(1))
            End Sub)
        ' A count of 0 gives an empty string.
        InScoresFolder("0", Sub() Assert.Equal("", GenerateHighScoreList(5)))
        ' A name holding a comma is kept whole and still ranks by 150.
        InScoresFolder("2" & vbCrLf & "Ann, Jr, 150" & vbCrLf & "Bob, 300",
            Sub() Assert.Equal("Bob, 300" & vbCrLf & "Ann, Jr, 150" & vbCrLf, GenerateHighScoreList(5)))
    End Sub

    <Fact>
    Public Sub HighScoresFromTheMenuAndTheHelpWindowShowTheList()
        InScoresFolder("2" & vbCrLf & "Ann, 150" & vbCrLf & "Bob, 300",
            Sub()
                Dim expected = "High Scores:" & vbCrLf & "Bob, 300" & vbCrLf & "Ann, 150" & vbCrLf
                ' The menu and the help window's button show the same heading and list.
                Using game As New frmBlackJack, help As New frmHelp
                    game.Show()
                    help.Show()
                    Assert.Equal({expected}, Answer(Sub() game.mnuHighScores.PerformClick()))
                    Assert.Equal({expected}, Answer(Sub() help.btnHighScores.PerformClick()))
                End Using
            End Sub)
    End Sub
End Class
