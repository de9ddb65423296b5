' Shows a report in an embedded web view and lets the user print it, save it as PDF, or email it.
' The constructor reads the ClsBrowse object to size the window, fill the shared oClsEmail, pick
' how the content loads, and decide which buttons show. AllButtons_Click prints or attaches a PDF
' file directly, and converts HTML or a URL to an A4 PDF first. BtnEmailHtm_MouseUp sends the HTML
' source through the shared email object built in the constructor.
Imports System.IO

Public Class FrmBrowser

    ''' <summary>
    ''' Kept for the form's lifetime because the button handlers read its FilePath, HTML, Folder and
    ''' Filename long after construction.
    ''' </summary>
    Dim oSent As ClsBrowse

    Public Sub New(ByVal oSent As ClsBrowse, Optional ByVal oEmailSubject As String = "")

        InitializeComponent()

        Me.oSent = oSent

        ' The subject gets the "Production Report - " prefix only when a subject is passed;
        ' otherwise it stays empty.
        Dim oEmail As New ClsEmail With {
            .SendBCCCopy = oClsUserPref.SendBCC,
            .ShowUI = True,
            .Subject = IIf(oEmailSubject = "", "", "Production Report - " & oEmailSubject)
        }

        ' Stored in the shared oClsEmail so BtnEmailHtm_MouseUp can later reuse these settings and
        ' the To address.
        oClsEmail = oEmail

        With oSent
            If .Email IsNot Nothing Then
                oClsEmail.ToList.Add(.Email)
            End If

            ' Only when both sizes are missing does the window take the fixed A4-like size for the
            ' current page orientation.
            If .Width Is Nothing And .Height Is Nothing Then
                ' If not sized then default to A4 page size
                If oInstancePageSett.Landscape() Then 'landscape
                    Me.Height = 897
                    Me.Width = 1170
                Else 'Portrait
                    Me.Height = 1159
                    Me.Width = 857
                End If
                Me.Top = 0

            Else
                ' A zero size means "use the full screen in that direction"; both zero maximises
                ' the window.
                If .Width = 0 And .Height = 0 Then
                    'Maximized
                    Me.WindowState = FormWindowState.Maximized
                ElseIf .Width = 0 Then
                    'Width MAX
                    Me.Width = My.Computer.Screen.WorkingArea.Width
                    Me.Height = .Height
                ElseIf .Height = 0 Then
                    'Height MAX
                    Me.Height = My.Computer.Screen.WorkingArea.Height
                    Me.Width = .Width
                Else
                    'sizes specified
                    Me.Width = .Width + 51
                    ' Given sizes are padded to fit the window frame and button bar, e.g. 800 x
                    ' 600 gives a window of 851 x 701.
                    Me.Height = .Height + 51 + 50
                End If
            End If
        End With
        ' Caps any requested size at the screen's working area.
        Me.MaximumSize = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
        Me.Icon = My.Resources.AppIcon
        ' Let browse pane control the WebView
        WebControl1.WebView = WebView1


        If Not oSent.FilePath Is Nothing Then
            ' Any path starting with "http" loads as a web address and skips the extension checks;
            ' the check is case-sensitive.
            If oSent.FilePath.StartsWith("http") Then
                WebView1.LoadUrl(oSent.FilePath)
            Else
                Select Case Path.GetExtension(oSent.FilePath).ToUpper
                    Case ".COM"
                        WebView1.LoadUrl(oSent.FilePath)

                    Case ".HTM"
                        ' The file is read into HTML only when no HTML was supplied, and only then
                        ' does the HTML email button appear.
                        If oSent.HTML Is Nothing Then
                            oSent.HTML = My.Computer.FileSystem.ReadAllText(oSent.FilePath)
                            btnEmailHtm.Visible = True
                        End If
                        WebView1.LoadUrl(oSent.FilePath)

                    Case ".PDF"
                        ' A PDF is already a file, so saving is hidden and emailing attaches the
                        ' file itself.
                        btnSavePDF.Visible = False
                        btnEmailPDF.Text = "Email this PDF"

                        WebView1.LoadUrl(oSent.FilePath)
                End Select
            End If
        ElseIf Not oSent.HTML Is Nothing Then
            btnEmailHtm.Visible = True
            btnEmailPDF.Text = "Email as as PDF"

            WebView1.LoadHtml(oSent.HTML)
        ElseIf Not oSent.XML Is Nothing Then
            btnEmailHtm.Visible = False
            btnEmailPDF.Visible = False

            WebView1.LoadHtml(oSent.XML)
        End If
    End Sub
    Private Sub FrmBrowser_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Makes Enter trigger Print once the form is on screen.
        Me.AcceptButton = btnPrint
        btnPrint.Focus()
    End Sub
    Private Sub FrmBrowser_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub FrmBrowser_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub
    ''' <summary>
    ''' One handler serves Print, Save PDF and Email PDF and tells them apart by comparing sender.
    ''' </summary>
    Private Sub AllButtons_Click(sender As Object, e As EventArgs) Handles btnPrint.Click, btnSavePDF.Click, btnEmailPDF.Click
        Dim strDoc As String = Nothing
        Dim strSavePDF As String = Nothing
        Dim oEmail As New ClsEmail

        strSavePDF = S.ProgDocPath


        ' An existing PDF file is printed or attached as it is, with no conversion.
        If Not oSent.FilePath Is Nothing AndAlso oSent.FilePath.ToUpper.EndsWith(".PDF") Then
            'PDF file
            Dim oPdfDoc As New VELTELIX.Pdf.PdfDocument(oSent.FilePath)

            If sender Is btnPrint Then
                Using oX As New DlgMini("Print to (" + oInstancePageSett.PrinterSettings.PrinterName + ")", 3000, True)
                    oX.Show()
                    ' Lets the notice dialog paint before WaitOne blocks the UI thread until
                    ' printing finishes.
                    Application.DoEvents()
                    oPdfDoc.Print(oInstancePageSett.PrinterSettings, oInstancePageSett).WaitOne()
                End Using
            ElseIf sender Is btnEmailPDF Then
                oEmail.AttList.Add(oSent.FilePath)
            End If
            oPdfDoc = Nothing

        Else

            ' Print needs no output path, so this branch is empty; the document is still converted
            ' below and printed.
            If sender Is btnPrint Then

            ElseIf sender Is btnEmailPDF Then
                oEmail.ShowUI = True
                CreateVerifyDir(Path.Combine(strSavePDF, oSent.Folder))
                ' The email copy goes into a Folder subdirectory of ProgDocPath, created first,
                ' with a number from GetSmallRandom added to the name, e.g. Report_42.pdf.
                strSavePDF = Path.Combine(strSavePDF, oSent.Folder, oSent.Filename & "_" & CStr(GetSmallRandom()) & ".pdf")

            ElseIf sender Is btnSavePDF Then
                Using oDlgSaveAs As New SaveFileDialog

                    oDlgSaveAs.AddExtension = True
                    oDlgSaveAs.DefaultExt = ".pdf"
                    oDlgSaveAs.FileName = oSent.Filename & "_" & CStr(GetSmallRandom()) & ".pdf"             'Default name of file
                    oDlgSaveAs.Filter = "PDF Files (*.pdf*)|*.pdf"                                  'File type masks

                    If oDlgSaveAs.ShowDialog() = DialogResult.OK Then
                        'Convert to PDF
                        strSavePDF = oDlgSaveAs.FileName
                    Else
                        ' Cancelling the dialog stops here, so nothing is converted or written.
                        Exit Sub
                    End If
                End Using
            End If

            'Margins
            Dim oMargin_Top = CDec(oInstancePageSett.Margins.Top / 100)
            Dim oMargin_Left = CDec(oInstancePageSett.Margins.Left / 100)
            Dim oMargin_Right = CDec(oInstancePageSett.Margins.Right / 100)
            Dim oMargin_Bottom = CDec(oInstancePageSett.Margins.Bottom / 100)

            Dim A4Width As Decimal = VELTELIX.Pdf.PdfPageSizes.A4.Width
            Dim A4Height As Decimal = VELTELIX.Pdf.PdfPageSizes.A4.Height

            With VELTELIX.Pdf.HtmlToPdf.Options
                If oInstancePageSett.Landscape Then
                    ' Landscape swaps A4 width and height for both the page and the printable
                    ' area.
                    .PageSize = New SizeF(CSng(A4Height), CSng(A4Width))
                    .OutputArea = New RectangleF(CSng(oMargin_Left), CSng(oMargin_Top),
                                             CSng(A4Height - (oMargin_Left + oMargin_Right)),
                                             CSng(A4Width - (oMargin_Top + oMargin_Bottom)))
                Else
                    .PageSize = New SizeF(CSng(A4Width), CSng(A4Height))
                    .OutputArea = New RectangleF(CSng(oMargin_Left), CSng(oMargin_Top),
                                             CSng(A4Width - (oMargin_Left + oMargin_Right)),
                                             CSng(A4Height - (oMargin_Top + oMargin_Bottom)))
                End If
                .UsePrintMedia = True
                .Mode = VELTELIX.Pdf.HtmlToPdfMode.Highest
            End With

            Dim oPdfDoc As New VELTELIX.Pdf.PdfDocument

            ' Supplied HTML takes priority over the file path; the path is converted only when
            ' there is no HTML.
            If Not oSent.HTML Is Nothing Then
                VELTELIX.Pdf.HtmlToPdf.ConvertHtml(oSent.HTML, oPdfDoc)
            ElseIf Not oSent.FilePath Is Nothing Then
                VELTELIX.Pdf.HtmlToPdf.ConvertUrl(oSent.FilePath, oPdfDoc)
            End If

            If sender Is btnPrint Then
                Using oX As New DlgMini("Print to (" + oInstancePageSett.PrinterSettings.PrinterName + ")", 3000, True)
                    oX.Show()
                    Application.DoEvents()
                    oPdfDoc.Print(oInstancePageSett.PrinterSettings, oInstancePageSett).WaitOne()
                End Using
                ' Printing returns early, so no PDF file is saved and no email is sent.
                Exit Sub
            End If
            oPdfDoc.Save(strSavePDF)
            oEmail.AttList.Add(strSavePDF)
            oPdfDoc = Nothing
        End If

        If sender Is btnEmailPDF Then
            ' Sends with the fresh ClsEmail made in this handler, not the shared one, so the
            ' constructor's subject and To address are not used here.
            SendSMTPEmail(oEmail)
        End If

        oEmail = Nothing

        strSavePDF = Nothing
    End Sub

    Private Sub BtnEmailHtm_MouseUp(sender As Object, e As MouseEventArgs) Handles BtnEmailHtm.MouseUp
        Dim oEmail As ClsEmail = oClsEmail
        ' Clears attachments left on the shared email object by an earlier send before adding this
        ' one.
        oEmail.AttList.Clear()

        'If one has no path, not sure when that might happen, but just in case
        If oSent.FilePath = Nothing Then
            ' With no file path, the HTML is written to a fixed file in the user's documents
            ' folder, replacing any earlier copy, so there is a file to attach.
            My.Computer.FileSystem.WriteAllText(S.UserDocPath & "\loadfile.htm", oSent.HTML, False)
            oEmail.AttList.Add(S.UserDocPath & "\loadfile.htm")
        Else
            oEmail.AttList.Add(oSent.FilePath)
        End If

        ' This drops only the local reference; the shared oClsEmail still holds the attachment and
        ' is the object that gets sent.
        oEmail = Nothing
        SendSystemEmail(oClsEmail)

    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Passing True forces the page to reload rather than show a cached copy.
        WebView1.Reload(True)
    End Sub
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        WebView1.GoBack()
    End Sub
    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        WebView1.GoForward()
    End Sub
End Class
