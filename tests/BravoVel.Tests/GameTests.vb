Imports System.IO

''' <summary>
''' Each test starts a fresh run with Player.Play; every test but the first uses QuizFolder data,
''' where every answer is "apple Kiwi", so pressing A then K solves a set.
''' </summary>
Public Class GameTests
    <Fact>
    Public Sub StartShowsTheNoticeThenSetOneOfTheFirstFile()
        ' Runs in the test assembly's folder instead of QuizFolder, so the first set comes from
        ' the data there.
        Player.Play(Path.GetDirectoryName(GetType(GameTests).Assembly.Location),
                    Sub(main)
                        ' Exactly one box must be recorded by the time the script runs, and Play
                        ' delays the script until Label1 has text.
                        Assert.StartsWith("weltetra: This sample will not run", Assert.Single(Player.Boxes))
                        Assert.Equal("Geography Quiz", main.Text)
                        Assert.Equal("The capital city of France", main.lblKeySubject.Text)
                        ' One mark per letter; an empty Label2 means the answer has no second
                        ' word.
                        Assert.Equal("?????", main.Label1.Text)
                        Assert.Equal("", main.Label2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RightFirstLettersInAnyCaseShowEachWordThenOfferNext()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        ' Five marks and four marks, for apple and Kiwi.
                        Assert.Equal("?????", main.Label1.Text)
                        Assert.Equal("????", main.Label2.Text)
                        ' Uppercase A reveals lowercase apple, so a word's first letter matches in
                        ' any case.
                        Player.Press(main, "A")
                        Assert.Equal("apple", main.Label1.Text)
                        Assert.Equal("????", main.Label2.Text)
                        Assert.True(main.btnArray1.Visible)
                        Player.Press(main, "K")
                        Assert.Equal("Kiwi", main.Label2.Text)
                        ' Revealing the last word hides the letter buttons and shows Next.
                        Assert.False(main.btnArray1.Visible)
                        Assert.True(main.btnNext.Visible)
                        Assert.Equal("Next", main.btnNext.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AWrongLetterShowsTheWordAndTheSetComesBackAfterTheOthers()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        ' Q starts neither word, so the set counts as wrong.
                        Player.Press(main, "Q")
                        Assert.Equal("apple", main.Label1.Text)
                        Assert.False(main.btnArray1.Visible)
                        Assert.Equal("Wrong. Try later...", main.btnNext.Text)
                        ' Each Next click moves on to Clue k; once set 10 is solved, the following
                        ' click returns to set 1.
                        For k As Integer = 2 To 10
                            main.btnNext.PerformClick()
                            Assert.Equal("Clue " & k, main.lblKeySubject.Text)
                            Assert.True(main.btnArray1.Visible)
                            Player.Press(main, "A")
                            Player.Press(main, "K")
                        Next
                        main.btnNext.PerformClick()
                        Assert.Equal("Clue 1", main.lblKeySubject.Text)
                        Assert.Equal("?????", main.Label1.Text)
                        ' There is no All Done box, because set 1 is still unsolved.
                        Assert.Empty(Player.Boxes.FindAll(Function(b) b.Contains("All Done.")))
                    End Sub)
    End Sub

    <Fact>
    Public Sub NextAfterTheTenthSolvedSetSaysAllDoneAndLoadsTheNextFile()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        For k As Integer = 1 To 10
                            Assert.Equal("Clue " & k, main.lblKeySubject.Text)
                            Player.Press(main, "A")
                            Player.Press(main, "K")
                            main.btnNext.PerformClick()
                        Next
                        ' After the tenth solved set, Next shows the All Done box and loads file
                        ' 2, whose caption becomes the window title.
                        Assert.Contains(Player.Boxes, Function(b) b.EndsWith(": All Done."))
                        ' NumericUpDown.Value is a Decimal, hence 2D.
                        Assert.Equal(2D, main.nudChangeFile.Value)
                        Assert.Equal("File 2", main.Text)
                        Assert.Equal("Clue 1", main.lblKeySubject.Text)
                        Assert.Equal("?????", main.Label1.Text)
                        Assert.True(main.btnArray1.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheNumberBoxLoadsThatFileAndWrapsRound()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        main.nudChangeFile.Value = 3
                        Assert.Equal("File 3", main.Text)
                        Assert.Equal("Clue 1", main.lblKeySubject.Text)
                        ' With QuizFolder's seven files, 0 wraps to 7 and 8 wraps to 1.
                        main.nudChangeFile.Value = 0
                        Assert.Equal(7D, main.nudChangeFile.Value)
                        Assert.Equal("File 7", main.Text)
                        main.nudChangeFile.Value = 8
                        Assert.Equal(1D, main.nudChangeFile.Value)
                        Assert.Equal("File 1", main.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub PassShowsTheAnswerAndMarksTheSetForLater()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        ' Raised through OnClick because PerformClick does nothing on a button
                        ' that cannot be selected, as when the designer hides it.
                        Player.Raise(main.btnPass, "OnClick", EventArgs.Empty)
                        Assert.Equal("apple", main.Label1.Text)
                        Assert.False(main.btnArray1.Visible)
                        Assert.Equal("Try Later...", main.btnNext.Text)
                        main.btnNext.PerformClick()
                        Assert.Equal("Clue 2", main.lblKeySubject.Text)
                        ' Once the set is passed, the first row of lvwItems reads X in its first
                        ' column.
                        Assert.Equal("X", main.lvwItems.Items(0).SubItems(0).Text)
                    End Sub)
    End Sub
End Class
