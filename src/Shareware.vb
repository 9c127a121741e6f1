' Builds a plain-text payment slip for the shareware fee, adds tax for the buyer's chosen region,
' and either prints the slip or opens a payment web page. The region radio buttons set the gst and
' pst rates, and makesingledocument reads those rates when the mail button builds strDocument. The
' PrintPage handler then draws that stored text, so the slip must be built before Print is called.
Imports System.IO

Public Class Shareware
    Private gst As Single = 0
    Private pst As Single = 0
    ''' <summary>
    ''' Base fee in dollars; makesingledocument multiplies it by each rate, so 15 * 0.07 gives 1.05
    ''' of GST and 15 * 0.08 gives 1.20 of PST.
    ''' </summary>
    Private swv As Single = 15
    Private total As Single
    Private strDocument As String
    ''' <summary>
    ''' Fifteen spaces that indent each amount column on the slip.
    ''' </summary>
    Private strTab As String = "               "
    Private strSwv As String
    Private strTotal As String
    Private strGst As String
    Private strPst As String

    Private Sub Shareware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Checking this button at load runs its CheckedChanged handler, so the form starts with
        ' both rates at zero.
        rbOut.Checked = True
    End Sub

    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        ' Rebuilds strDocument from the current rates so the print handler draws up-to-date text.
        Me.makesingledocument()
        pdList.DocumentName = strDocument
        pdList.OriginAtMargins = True
        pdlList.Document = pdList

        ' Printing twice gives the two copies the slip asks for: one to mail and one to keep.
        If pdlList.ShowDialog = DialogResult.OK Then
            pdList.Print()
            pdList.Print()
        End If

        Me.Focus()
    End Sub

    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        Dim strWebUrl As String

        ' Modem.txt serves only as a flag and its contents are never read; the page opens whether
        ' or not the reminder is shown.
        If File.Exists("Modem.txt") Then
            MsgBox("Turn On Internet Access", vbOKOnly)
        End If

        strWebUrl = "http://asmptechnologies.example/shareware/paypal/paycanadianstocktracker.html"
        ' Opens the payment page through the shell, which normally launches the default browser.
        System.Diagnostics.Process.Start(strWebUrl)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        main.Focus()
        Me.Close()
    End Sub

    Private Sub rbOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOut.CheckedChanged

        gst = 0
        pst = 0
    End Sub

    Private Sub rbCan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCan.CheckedChanged
        gst = 0.07
        pst = 0
    End Sub

    Private Sub rbOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOn.CheckedChanged
        gst = 0.07
        pst = 0.08
    End Sub

    Private Sub makesingledocument()

        strGst = swv * gst
        strPst = swv * pst
        ' Assigning a Single to a String uses its shortest text form, so 15 becomes "15" with no
        ' decimals.
        strSwv = swv
        total = swv + (swv * gst) + (swv * pst)
        strTotal = total

        strDocument = "PRIROTRA Technologies" & ControlChars.NewLine & ControlChars.NewLine
        strDocument += Today & ControlChars.NewLine & ControlChars.NewLine

        strDocument += "Canadian Stock Tracker Shareware Payment" & ControlChars.NewLine

        For k As Integer = 0 To 59
            strDocument += "-"
        Next
        strDocument += ControlChars.NewLine & ControlChars.NewLine

        ' Pads the amount to five characters: "15" gains ".0" and then "0" to read "15.00", while
        ' a value such as "17.25" is already five long and passes unchanged.
        While strSwv.Length <> 5
            If strSwv.Length = 2 Then
                strSwv += ".0"
            End If
            strSwv += "0"
        End While
        strDocument += strTab & strSwv & "     Stock Tracker" & ControlChars.NewLine
        If gst <> 0 Then
            ' This fixed text equals 15 * 0.07 and replaces the strGst value computed above.
            strGst = " 1.05"
            strDocument += strTab & strGst & "     Canadian GST" & ControlChars.NewLine
        End If

        If pst <> 0 Then
            ' This fixed text equals 15 * 0.08 and replaces the strPst value computed above.
            strPst = " 1.20"
            strDocument += strTab & strPst & "     Ontario PST" & ControlChars.NewLine
        End If

        While strTotal.Length <> 5
            If strTotal.Length = 2 Then
                strTotal += ".0"
            End If
            strTotal += "0"
        End While
        strDocument += ControlChars.NewLine & strTab & strTotal & "     Stock Tracker Total" & ControlChars.NewLine & ControlChars.NewLine
        For k As Integer = 0 To 59
            strDocument += "-"
        Next

        strDocument += ControlChars.NewLine & "After July 1st, 2006, the Canadian GST is reduced to 6%." & ControlChars.NewLine
        strDocument += "Canadian residents outside Ontario should pay $15.90 US" & ControlChars.NewLine
        strDocument += "Canadian residents inside Ontario should pay $17.10 US"
        strDocument += ControlChars.NewLine & ControlChars.NewLine

        strDocument += "Please Mail One Copy to PRIROTRA Technologies. 123 Sample Street, Springfield ON Canada A1A 1A1" & ControlChars.NewLine
        strDocument += "Please Keep One Copy For Own Records" & ControlChars.NewLine & ControlChars.NewLine
        strDocument += "Thank You"

    End Sub

    Private Sub pdList_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdList.PrintPage
        Dim fntMyFont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)

        ' Draws the whole slip in one call at the margin origin; HasMorePages stays false, so each
        ' Print call yields a single page.
        e.Graphics.DrawString(strDocument, fntMyFont, Brushes.Black, 0, 0)
        fntMyFont.Dispose()

    End Sub

End Class
