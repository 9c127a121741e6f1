<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job, each in a fresh working folder, through the program's own forms as it joins them.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' The program's own default form instances. Setting one to Nothing disposes it, and the next
    ''' read builds a fresh form, which the tests use to rerun a form's load.
    ''' </summary>
    Private ReadOnly forms As Canadian_Stock_Tracker.My.MyProject.MyForms = Canadian_Stock_Tracker.My.MyProject.Forms
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the folder from before the
    ''' switch to the temp folder, and Dispose returns to it.
    ''' </summary>
    Private ReadOnly startFolder As String = Directory.GetCurrentDirectory()
    Private site As Process
    ''' <summary>
    ''' Counts the modal dialogs AnswerDialog closed; tests compare it with 1 to show exactly one
    ''' reminder came up.
    ''' </summary>
    Private dialogsAnswered As Integer

    Public Sub New()
        ' The current directory is shared by the whole process. That is why parallel runs are off,
        ' and why News.txt, Modem.txt and moveon.txt start absent in each test.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The array is a snapshot, since disposing a form removes it from OpenForms while the loop
        ' runs.
        For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            openForm.Dispose()
        Next
        If site IsNot Nothing Then site.Kill()
        Directory.SetCurrentDirectory(startFolder)
    End Sub

    ''' <summary>Lets the forms run until the condition holds, for ten seconds at the most.</summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(10)
        ' Messages are pumped between checks so the forms' timers and events can run; the closing
        ' assert checks again, so a timeout fails the test.
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition())
    End Sub

    ''' <summary>Once a modal dialog opens, makes the given choice in it, if any, and closes it with
    ''' the given answer, as its button would.</summary>
    Private Sub AnswerDialog(ByVal answer As DialogResult, Optional ByVal choose As Action = Nothing)
        ' The timer must be started before the click or Show that opens the dialog, because that
        ' call blocks until the dialog returns; the dialog's own message loop runs the ticks.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then
                                       ' Disposing first means each call answers one dialog only.
                                       timer.Dispose()
                                       dialogsAnswered += 1
                                       ' The choice runs before DialogResult is set, so it is in
                                       ' place when the dialog returns to its caller.
                                       If choose IsNot Nothing Then choose()
                                       dialog.DialogResult = answer
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Records what each Print call hands to the printer, and keeps it from the printer.</summary>
    Private Shared Function RecordPrints(ByVal document As Drawing.Printing.PrintDocument) As List(Of String)
        Dim printed As New List(Of String)
        ' Printing is cancelled in BeginPrint, before any page is drawn; the recorded DocumentName
        ' is what the tests compare with the page text.
        AddHandler document.BeginPrint, Sub(sender, e)
                                            printed.Add(document.DocumentName)
                                            e.Cancel = True
                                        End Sub
        Return printed
    End Function

    ''' <summary>Writes News.txt ("Yes") and the site's three pages, and starts the news-site
    ''' stand-in on a free loopback port as the program's proxy.</summary>
    Private Sub StartNewsSite()
        File.WriteAllText("News.txt", "Yes")
        Directory.CreateDirectory("site")
        For Each page As String In {"News", "Services", "Ads"}
            ' Each page holds its own name plus " page", e.g. site/Services.txt holds "Services
            ' page".
            File.WriteAllText(Path.Combine("site", page & ".txt"), page & " page")
        Next
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NewsSite.exe")
        ' Port 0 lets the listener take any free port, and the process prints its proxy address as
        ' its first output line.
        site = Process.Start(New ProcessStartInfo("mono", stub & " 0 site") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading that line waits until the listener is up; the default proxy sends the program's
        ' web requests to it.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(site.StandardOutput.ReadLine())
    End Sub

    <Fact>
    Public Sub StartWritesMoveonOnFirstRunAndShowsEula()
        forms.Splash.Show()
        Assert.Contains("Top Ten Stock Listing", forms.Splash.rtbCopy.Text)
        WaitFor(Function() forms.EULA.Visible)
        Assert.Equal("moveon", File.ReadAllText("moveon.txt"))
        Assert.False(forms.Splash.Visible)

        ' The second start must leave an existing moveon.txt alone, so it is given other text
        ' first.
        forms.EULA.Hide()
        File.WriteAllText("moveon.txt", "earlier")
        ' Rebuilds the splash so its start-up work runs a second time.
        forms.Splash = Nothing
        forms.Splash.Show()
        WaitFor(Function() forms.EULA.Visible)
        Assert.Equal("earlier", File.ReadAllText("moveon.txt"))
    End Sub

    <Fact>
    Public Sub EulaAgreeShowsNewsAndDeclineEndsTheProgram()
        StartNewsSite()
        forms.Splash.Show()
        forms.EULA.Show()
        forms.EULA.btnDecline.PerformClick()
        ' Application.Exit closes every open form, the splash included.
        Assert.Empty(Application.OpenForms)

        forms.EULA.Show()
        forms.EULA.btnAgree.PerformClick()
        Assert.True(forms.News.Visible)
        Assert.False(forms.EULA.Visible)
    End Sub

    <Fact>
    Public Sub NewsTxtNoSkipsToMain()
        File.WriteAllText("News.txt", "No")
        ' A local is kept because forms.News would hand back a new instance once this one is
        ' disposed.
        Dim news As Canadian_Stock_Tracker.News = forms.News
        news.Show()
        Assert.True(news.IsDisposed)
        Assert.True(forms.main.Visible)
    End Sub

    <Fact>
    Public Sub NewsPageRemindsThenShowsTheSitesThreePages()
        StartNewsSite()
        ' With its trailing line break, this file does not skip to main the way a bare "No" does.
        File.WriteAllText("News.txt", "No" & vbNewLine)
        ' An existing Modem.txt, even an empty one, brings up the single reminder answered below.
        File.WriteAllText("Modem.txt", "")
        AnswerDialog(DialogResult.OK)
        forms.News.Show()
        Assert.Equal(1, dialogsAnswered)
        Assert.Equal("News page", forms.News.rtbNews.Text)
        ' Each radio switch fetches its page at once, so the text can be checked right after.
        forms.News.rbServices.Checked = True
        Assert.Equal("Services page", forms.News.rtbNews.Text)
        forms.News.rbAds.Checked = True
        Assert.Equal("Ads page", forms.News.rtbNews.Text)
        forms.News.rbNews.Checked = True
        Assert.Equal("News page", forms.News.rtbNews.Text)

        ' A page the site lacks shows the site's error in its place, at a switch and at load.
        File.Delete(Path.Combine("site", "Services.txt"))
        forms.News.rbServices.Checked = True
        ' The shown text is the web exception's message for the 404 answer.
        Assert.Contains("(404) Not Found", forms.News.rtbNews.Text)
        File.Delete(Path.Combine("site", "News.txt"))
        ' Without Modem.txt the reload shows no reminder, so no answer is queued for it.
        File.Delete("Modem.txt")
        forms.News = Nothing
        forms.News.Show()
        Assert.Contains("(404) Not Found", forms.News.rtbNews.Text)
    End Sub

    <Fact>
    Public Sub NewsPrintPrintsTheShownPageOnlyWhenTheDialogSaysOk()
        StartNewsSite()
        forms.News.Show()
        forms.News.rbAds.Checked = True
        Dim printed As List(Of String) = RecordPrints(forms.News.pdList)
        AnswerDialog(DialogResult.Cancel)
        forms.News.btnPrint.PerformClick()
        Assert.Empty(printed)
        ' The copy count chosen in the dialog is checked on pdList afterwards, so the document
        ' prints with the dialog's settings.
        AnswerDialog(DialogResult.OK, Sub() forms.News.pdlList.PrinterSettings.Copies = 2)
        forms.News.btnPrint.PerformClick()
        Assert.Equal({"Ads page"}, printed)
        Assert.Equal(2, forms.News.pdList.PrinterSettings.Copies)

        ' A text of 200 lines runs over onto more pages, and the next print starts from its top again.
        forms.News.rtbNews.Text = String.Join(vbLf, Enumerable.Range(1, 200))
        ' OnPrintPage is protected, so it is reached through reflection to draw pages without a
        ' printer.
        Dim printPage As Reflection.MethodInfo = GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The second run must again take 4 pages, which shows the print position goes back to the
        ' first line after the last page.
        For Each copy As Integer In {1, 2}
            Dim page As Drawing.Printing.PrintPageEventArgs
            Dim pages As Integer = 0
            Do
                ' Each page draws on a fresh 850 by 1100 bitmap, inside 650 by 900 bounds set 100
                ' in from the top left; the cap of 10 stops a run that never ends.
                page = New Drawing.Printing.PrintPageEventArgs(Drawing.Graphics.FromImage(New Drawing.Bitmap(850, 1100)), New Drawing.Rectangle(100, 100, 650, 900), New Drawing.Rectangle(0, 0, 850, 1100), Nothing)
                printPage.Invoke(forms.News.pdList, {page})
                pages += 1
            Loop While page.HasMorePages AndAlso pages < 10
            Assert.Equal(4, pages)
        Next
    End Sub

    <Fact>
    Public Sub NewsCloseGoesToMain()
        StartNewsSite()
        forms.News.Show()
        forms.News.btnClose.PerformClick()
        Assert.False(forms.News.Visible)
        Assert.True(forms.main.Visible)
    End Sub

    <Fact>
    Public Sub MainOpensSharewareAndClosingItEndsTheProgram()
        forms.Splash.Show()
        forms.main.Show()
        forms.main.btnShareware.PerformClick()
        Assert.True(forms.Shareware.Visible)
        ' main's FormClosed handler calls Application.Exit, which also closes the splash and the
        ' shareware form.
        forms.main.Close()
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub MailPrintsTheSlipTwiceForEachRegion()
        forms.Shareware.Show()
        Dim printed As List(Of String) = RecordPrints(forms.Shareware.pdList)
        AnswerDialog(DialogResult.Cancel)
        forms.Shareware.btnMail.PerformClick()
        Assert.Empty(printed)
        ' The regions run in this order, each print call giving one entry: 0 and 1 outside Canada,
        ' 2 and 3 Canada, 4 and 5 Ontario.
        For Each region As RadioButton In {forms.Shareware.rbOut, forms.Shareware.rbCan, forms.Shareware.rbOn}
            region.Checked = True
            AnswerDialog(DialogResult.OK, Sub() forms.Shareware.pdlList.PrinterSettings.Copies = 2)
            forms.Shareware.btnMail.PerformClick()
        Next
        ' Three OK answers give 6 entries, so each Mail click calls Print twice.
        Assert.Equal(6, printed.Count)
        Assert.Equal(2, forms.Shareware.pdList.PrinterSettings.Copies)
        ' Totals build on 15.00: adding 1.05 GST (7% of 15.00) gives 16.05, and adding 1.20 PST
        ' (8% of 15.00) as well gives 17.25.
        Assert.Contains("15.00     Stock Tracker Total", printed(0))
        Assert.DoesNotContain("1.05     Canadian GST", printed(0))
        Assert.DoesNotContain("1.20     Ontario PST", printed(0))
        Assert.Contains("16.05     Stock Tracker Total", printed(2))
        Assert.Contains("1.05     Canadian GST", printed(2))
        Assert.DoesNotContain("1.20     Ontario PST", printed(2))
        Assert.Contains("17.25     Stock Tracker Total", printed(4))
        Assert.Contains("1.05     Canadian GST", printed(4))
        Assert.Contains("1.20     Ontario PST", printed(4))
        For copy As Integer = 0 To 4 Step 2
            Assert.Equal(printed(copy), printed(copy + 1))
        Next
    End Sub

    <Fact>
    Public Sub PayPalRemindsThenHandsThePageToTheBrowser()
        ' The browser stand-in, laid out as run.sh lays it.
        Dim browser As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/browser"))
        ' The link's path is the page address read as a path under bin, where the double slash
        ' collapses into one, so starting the address runs the browser script.
        Dim page As String = Path.GetFullPath("bin/http:/asmptechnologies.example/shareware/paypal")
        Directory.CreateDirectory(page)
        Process.Start("ln", "-s " & browser & " " & page & "/paycanadianstocktracker.html").WaitForExit()
        ' Putting bin first on PATH lets that address be found as a command.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath("bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
        File.WriteAllText("Modem.txt", "")
        forms.Shareware.Show()
        AnswerDialog(DialogResult.OK)
        forms.Shareware.btnPay.PerformClick()
        Assert.Equal(1, dialogsAnswered)
        ' The browser runs as its own process, so the test waits for the log's closing line break
        ' before reading it.
        WaitFor(Function() File.Exists("browser.log") AndAlso File.ReadAllText("browser.log").EndsWith(vbLf))
        Assert.Equal("browser: http://asmptechnologies.example/shareware/paypal/paycanadianstocktracker.html" & vbLf, File.ReadAllText("browser.log"))
    End Sub

    <Fact>
    Public Sub SharewareCloseGoesBackToMain()
        forms.main.Show()
        forms.main.btnShareware.PerformClick()
        ' Kept locally so IsDisposed is checked on the closed form, not on a new default instance.
        Dim shareware As Canadian_Stock_Tracker.Shareware = forms.Shareware
        shareware.btnClose.PerformClick()
        Assert.True(shareware.IsDisposed)
        ' Closing disposes the shareware form and hands focus back to main.
        Assert.True(forms.main.ContainsFocus)
    End Sub
End Class
