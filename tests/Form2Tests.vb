''' <summary>
''' Tests the HTML tester window, which each test reaches by clicking its Extras menu item on a main
''' window. A second click must yield the same visible instance, cancelling its open dialog must
''' bring up an explanatory message, and Schließen must dispose it.
''' </summary>
Public Class Form2Tests

    ''' <summary>Opens the HTML tester through the main window's Extras menu.</summary>
    Private Function OpenTester(ByVal window As Form1) As Form2
        window.HTMLTesterToolStripMenuItem.PerformClick()
        ' Single throws unless exactly one Form2 is open, so a click that opened a second tester
        ' would fail here.
        Return Application.OpenForms.OfType(Of Form2)().Single()
    End Function

    <Fact>
    Sub ExtrasOpensTheTesterAndASecondClickShowsTheSameWindow()
        Using window = MainWindow()
            Dim tester = OpenTester(window)
            Assert.Same(tester, OpenTester(window))
            Assert.True(tester.Visible)
            tester.Close()
        End Using
    End Sub

    <Fact>
    Sub TesterÖffnenCancelledShowsTheMessage()
        Using window = MainWindow(), tester = OpenTester(window)
            Dim message As String = Nothing
            Answer(AddressOf tester.ÖffnenToolStripMenuItem.PerformClick, AddressOf Cancel, ReadMessage(Sub(m) message = m))
            Assert.Equal("Sie müssen eine *.html Datei öffnen um diese *.html Datei zu testen.", message)
        End Using
    End Sub

    <Fact>
    Sub TesterSchließenClosesTheTester()
        Using window = MainWindow()
            Dim tester = OpenTester(window)
            tester.SchließenToolStripMenuItem.PerformClick()
            Assert.True(tester.IsDisposed)
        End Using
    End Sub
End Class
