' Keeps a high-score file whose first line is the number of entries and whose other lines each
' read "name, score". addScoreToList reads the whole file, raises the count by one and rewrites
' the file with the new entry appended at the end. GenerateHighScoreList sizes its arrays from
' that count line, splits each entry into name and score, sorts both arrays together by score,
' highest first, and returns the top entries as text.
Option Strict On
Imports System.IO
Module Module1
    Public Sub addScoreToList(ByVal userScore As Integer, ByVal userName As String)
        Dim OldText As String = ""
        Dim numValue As Integer
        Dim readerFile As StreamReader = New StreamReader("scores.txt")
        Try
            ' The first line holds the entry count, which is raised by one for the entry being
            ' added.
            numValue = CInt(readerFile.ReadLine) + 1
            Do While readerFile.Peek() <> -1
                ' Each kept line gets a CRLF so the new entry lands on its own last line; that
                ' entry is written without a trailing newline.
                OldText += readerFile.ReadLine & vbCrLf
            Loop
        Finally
            readerFile.Close()
        End Try
        ' The reader is closed first, and this writer then overwrites the file from the start.
        Dim objWriter As New System.IO.StreamWriter("scores.txt")
        objWriter.Write(numValue & vbCrLf & OldText & userName & ", " & userScore)
        objWriter.Close()
    End Sub

    Public Function GenerateHighScoreList(ByVal ScoresToShow As Integer) As String
        Dim ScoreValues As Integer()
        Dim HighScoresString As String = ""
        Dim UserNames As String()
        Dim all As String()
        Dim readerFile As StreamReader = New StreamReader("scores.txt")
        Dim counter As Integer
        Dim counter2 As Integer
        Dim tempEle As Integer
        Dim tempName As String
        Dim j As Integer

        Try
            ' The count line sets the array sizes: a count of 3 gives indices 0 to 2.
            ReDim ScoreValues(CInt(readerFile.ReadLine) - 1)
            ReDim UserNames(ScoreValues.Length - 1)
            ReDim all(ScoreValues.Length - 1)
            Do While readerFile.Peek() <> -1
                all(counter) = readerFile.ReadLine
                counter += 1
            Loop
        Finally
            readerFile.Close()
        End Try

        For j = 0 To UserNames.Length - 1
            ' Splits at the last comma, e.g. "Ann, Jr, 150" gives Ann, Jr and 150.
            UserNames(j) = all(j).Substring(0, all(j).LastIndexOf(", "))
            ' Adding 2 skips the comma and the space, leaving only the score text.
            all(j) = all(j).Substring(all(j).LastIndexOf(", ") + 2)

        Next

        For j = 0 To ScoreValues.Length - 1
            ScoreValues(j) = CType(all(j), Integer)
        Next

        ' This is a bubble sort: each pass walks from the end to the start and swaps neighbours
        ' when the left score is lower. Names move with their scores, so each pair stays together.
        ' For 50, 90, 70, the first pass gives 90, 50, 70 and the second gives 90, 70, 50. Equal
        ' scores are never swapped.
        For counter = ScoreValues.Length To 1 Step -1
            For counter2 = ScoreValues.Length - 2 To 0 Step -1
                If (ScoreValues(counter2) < ScoreValues(counter2 + 1)) Then
                    tempEle = ScoreValues(counter2)
                    tempName = UserNames(counter2)
                    ScoreValues(counter2) = ScoreValues(counter2 + 1)
                    UserNames(counter2) = UserNames(counter2 + 1)
                    ScoreValues(counter2 + 1) = tempEle
                    UserNames(counter2 + 1) = tempName
                End If
            Next
        Next

        ' Math.Min caps the output, so asking for 5 with only 3 entries returns 3 lines.
        For counter = 0 To Math.Min(ScoresToShow, ScoreValues.Length) - 1
            HighScoresString += UserNames(counter) & ", " & ScoreValues(counter) & vbCrLf
        Next
        Return HighScoresString


    End Function

End Module
