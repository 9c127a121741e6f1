' Shows a panel of text fetched over HTTP, unless a local setting file says to go straight back to
' the main form. On load it reads News.txt, then fills the rich text box from the remote News
' page. Each radio-button handler replaces the box's text with one remote file, or with the error
' message if the request fails. Printing goes through the print dialog and then the PrintPage
' handler, which pages through the box's lines using the printedLines counter kept between pages.
Imports System.IO
Imports System.Net
Imports System.Drawing.Printing

Public Class News
    ''' <summary>
    ''' Index of the first line of rtbNews not yet printed; it carries over between PrintPage calls
    ''' in one job and returns to 0 once the last page is out.
    ''' </summary>
    Private printedLines As Integer

    Private Sub News_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str As String = ""
        ' FileMode.Open needs News.txt to exist in the working directory; if it is missing, the
        ' exception leaves Load unhandled.
        Dim fs As New FileStream("News.txt", FileMode.Open, FileAccess.Read)
        Dim reader As StreamReader

        reader = New StreamReader(fs)
        str = reader.ReadToEnd()
        reader.Close()

        ' Only the exact whole-file text No skips the panel, so a file holding No followed by a
        ' line break still shows it.
        If str = "No" Then
            main.Show()
            Me.Close()
        Else

            ' Only the file's presence matters here; its contents are never read.
            If File.Exists("Modem.txt") Then
                MsgBox("Turn On Internet Access")
            End If

            ' set the default display to news
            rbNews.Checked = True
            Dim webReqD As WebRequest
            Dim webRespD As WebResponse
            Dim uriD As String = "http://asmptechnologies.com/asmpnews/News.txt"
            webReqD = WebRequest.Create(uriD)
            ' The request blocks the UI thread. A failed request shows its error in place of the page.
            Try
                webRespD = webReqD.GetResponse()
            Catch ex As WebException
                rtbNews.Text = ex.Message
                Return
            End Try
            ' The whole body is read as text at once and replaces whatever the box held.
            Dim streamReaderD As New StreamReader(webRespD.GetResponseStream())
            rtbNews.Text = streamReaderD.ReadToEnd()
            streamReaderD.Close()
        End If
    End Sub

    Private Sub rbNews_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNews.CheckedChanged
        Dim webReqD As WebRequest
        Dim webRespD As WebResponse
        Dim uriD As String = "http://asmptechnologies.com/asmpnews/News.txt"
        webReqD = WebRequest.Create(uriD)
        Try
            webRespD = webReqD.GetResponse()
        Catch ex As WebException
            rtbNews.Text = ex.Message
            Return
        End Try
        Dim streamReaderD As New StreamReader(webRespD.GetResponseStream())
        rtbNews.Text = streamReaderD.ReadToEnd()
        streamReaderD.Close()
    End Sub

    Private Sub rbServices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbServices.CheckedChanged
        Dim webReqD As WebRequest
        Dim webRespD As WebResponse
        Dim uriD As String = "http://asmptechnologies.com/asmpnews/Services.txt"
        webReqD = WebRequest.Create(uriD)
        Try
            webRespD = webReqD.GetResponse()
        Catch ex As WebException
            rtbNews.Text = ex.Message
            Return
        End Try
        Dim streamReaderD As New StreamReader(webRespD.GetResponseStream())
        rtbNews.Text = streamReaderD.ReadToEnd()
        streamReaderD.Close()
    End Sub

    Private Sub rbAds_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAds.CheckedChanged
        Dim webReqD As WebRequest
        Dim webRespD As WebResponse
        Dim uriD As String = "http://asmptechnologies.com/asmpnews/Ads.txt"
        webReqD = WebRequest.Create(uriD)
        Try
            webRespD = webReqD.GetResponse()
        Catch ex As WebException
            rtbNews.Text = ex.Message
            Return
        End Try
        Dim streamReaderD As New StreamReader(webRespD.GetResponseStream())
        rtbNews.Text = streamReaderD.ReadToEnd()
        streamReaderD.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' print results
        pdList.DocumentName = rtbNews.Text
        ' With OriginAtMargins set, point 0,0 in PrintPage is the top-left of the margins, so text
        ' drawn there starts inside them.
        pdList.OriginAtMargins = True
        ' Attaching the document lets the printer settings chosen in the dialog apply to pdList.
        pdlList.Document = pdList
        If pdlList.ShowDialog() = DialogResult.OK Then
            pdList.Print()
        End If
        Me.Focus()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        main.Show()
        ' The form is hidden rather than closed, so this instance and its fields stay alive for
        ' the next Show.
        Me.Hide()
        Me.Opacity = 0.0
        main.Focus()
    End Sub

    ''' <summary>
    ''' Prints the lines that fit from where the last page ended, and asks for another page while
    ''' lines are left.
    ''' </summary>
    Private Sub pdList_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdList.PrintPage
        Dim printFont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        ' Int drops the fraction, so only whole lines count: a margin 900 units tall with a
        ' 16-unit line gives 56.
        Dim linesPerPage As Integer = Int(e.MarginBounds.Height / printFont.GetHeight(e.Graphics))
        Dim strLines() As String = rtbNews.Text.Split(ControlChars.Lf)

        ' set print font
        e.Graphics.DrawString(String.Join(ControlChars.Lf, strLines, printedLines, Math.Min(linesPerPage, strLines.Length - printedLines)), _
                   printFont, Brushes.Black, 0, 0)
        printFont.Dispose()
        printedLines += linesPerPage
        e.HasMorePages = printedLines < strLines.Length
        ' Resetting the counter lets the next print job start again from the first line.
        If Not e.HasMorePages Then printedLines = 0
    End Sub
End Class
