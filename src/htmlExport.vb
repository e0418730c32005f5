Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

''' <summary>
''' Parameterbericht aus einer .par-Datei nach der Vorlage Parameter.xml: als PDF oder als HTML-Vorschau (FrmDocument)
''' </summary>
Public Class htmlExport

    ''' <summary>
    ''' Gerätetyp aus dem Kopf der .par-Datei ("/VALSARIX" + Baudkennung + Typ + "-V" + Firmware)
    ''' </summary>
    ''' <param name="bMeldung">Fehler beim Lesen melden</param>
    ''' <returns>Typ, "???" wenn er nicht zu ermitteln ist</returns>
    Public Shared Function ErmittleGeräteTyp(ByVal sParFile As String, ByVal bMeldung As Boolean) As String
        ' GerTyp gets the whole file text, not only the header line. A file that cannot be read,
        ' for any reason, is logged and gives "???". The message box appears only when bMeldung is
        ' set.
        Try
            Dim sKopf As String = File.ReadAllText(sParFile, Encoding.GetEncoding("Windows-1252"))
            Return GerTyp(sKopf)
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            If bMeldung Then MsgBox("Die Parameterdatei '" & sParFile & "' konnte nicht gelesen werden!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Parameterbericht")
            Return "???"
        End Try
    End Function

    ''' <summary>
    ''' Schreibt den Bericht als PDF (benannt nach dem Gerät) in sOutDir und öffnet ihn auf Wunsch
    ''' </summary>
    Public Shared Function CreatePDFReport(ByVal sOutDir As String, ByVal sTemplateXml As String, ByVal sReportName As String, ByVal sParFile As String, ByVal sGerTyp As String, ByVal bOpenPdf As Boolean) As String
        Try
            Dim rep As Report = BuildReport(sTemplateXml, sReportName, sParFile, sGerTyp)
            ' The font resolver is global to PDFsharp and is set only once per process. If another
            ' resolver is already installed it is kept, and that resolver must then be able to
            ' resolve the family named in C_Family.
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New ReportFontResolver()

            Dim doc As New PdfDocument()
            doc.Info.Title = rep.Title
            doc.Options.CompressContentStreams = False
            ' WinAnsi keeps the report's text readable in the file (German letters included).
            Dim ansi As New XPdfFontOptions(PdfFontEncoding.WinAnsi)
            Dim fontTitle As New XFont(ReportFontResolver.C_Family, 14, XFontStyleEx.Bold, ansi)
            Dim fontHead As New XFont(ReportFontResolver.C_Family, 11, XFontStyleEx.Bold, ansi)
            Dim font As New XFont(ReportFontResolver.C_Family, 8, XFontStyleEx.Regular, ansi)
            Dim page As PdfPage = Nothing
            Dim gfx As XGraphics = Nothing
            Dim y As Double = 0
            ' A VB lambda captures page, gfx and y themselves, not copies of them. Each call
            ' therefore switches all later drawing to the new page and resets the y baseline to 40
            ' points from the top.
            Dim NewPage = Sub()
                              page = doc.AddPage()
                              gfx = XGraphics.FromPdfPage(page)
                              y = 40
                          End Sub
            NewPage()
            gfx.DrawString(rep.Title, fontTitle, XBrushes.Black, 40, y) : y += 20
            gfx.DrawString(rep.SubTitle, font, XBrushes.Black, 40, y) : y += 20
            For Each sec As ReportSection In rep.Sections
                ' A heading needs 80 points left on the page, but a row needs only 40. This way a
                ' heading is not drawn at the page bottom with its rows on the next page. For
                ' example, on an 842-point-high page a heading breaks once y exceeds 762, and a
                ' row once y exceeds 802.
                If y > page.Height.Point - 80 Then NewPage()
                gfx.DrawString(sec.Title, fontHead, XBrushes.Black, 40, y) : y += 16
                For Each row As String() In sec.Rows
                    If y > page.Height.Point - 40 Then NewPage()
                    gfx.DrawString(row(0), font, XBrushes.Black, 40, y)
                    ' The description is cut to 70 characters in the PDF only. The HTML preview
                    ' shows it in full.
                    gfx.DrawString(Left(row(1), 70), font, XBrushes.Black, 100, y)
                    gfx.DrawString(row(2), font, XBrushes.Black, 400, y)
                    y += 11
                Next
                y += 8
            Next

            If Not Directory.Exists(sOutDir) Then Directory.CreateDirectory(sOutDir)
            ' The file is named after Report.FileName, built in BuildReport from the serial
            ' number, device type and report name.
            Dim sPdf As String = Path.Combine(sOutDir, ParamUtils.EntferneSonderzeichen(rep.FileName) & ".pdf")
            doc.Save(sPdf)
            If bOpenPdf Then Process.Start(sPdf)
            Return sPdf
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            MsgBox("Der Parameterbericht konnte nicht erstellt werden!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Parameterbericht")
            ' An empty string tells the caller that no PDF was written. The user has already seen
            ' the error message.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Zeigt den Bericht als HTML in FrmDocument
    ''' </summary>
    Public Shared Function CreatePDFReport_Preview(ByVal sTemplateXml As String, ByVal sReportName As String, ByVal sParFile As String, ByVal sGerTyp As String) As String
        Dim sHtml As String = ""
        Try
            Dim rep As Report = BuildReport(sTemplateXml, sReportName, sParFile, sGerTyp)
            Dim sb As New StringBuilder()
            ' Every text from the template, the .par file or the catalogue passes through Enc. A
            ' "<" or "&" in a parameter value therefore appears as text and does not break the
            ' markup.
            sb.Append("<html><head><meta charset=""utf-8""><title>").Append(Enc(rep.Title)).Append("</title></head><body>")
            sb.Append("<h2>").Append(Enc(rep.Title)).Append("</h2><p>").Append(Enc(rep.SubTitle)).Append("</p>")
            For Each sec As ReportSection In rep.Sections
                sb.Append("<h3>").Append(Enc(sec.Title)).Append("</h3><table border=""1"" cellspacing=""0"" cellpadding=""2"">")
                sb.Append("<tr><th>Parameter</th><th>Bezeichnung</th><th>Inhalt</th></tr>")
                For Each row As String() In sec.Rows
                    sb.Append("<tr><td>").Append(Enc(row(0))).Append("</td><td>").Append(Enc(row(1))).Append("</td><td>").Append(Enc(row(2))).Append("</td></tr>")
                Next
                sb.Append("</table>")
            Next
            sb.Append("</body></html>")
            sHtml = sb.ToString

            Dim frm As New FrmDocument()
            frm.Text = rep.Title
            frm.htmlDocument.DocumentText = sHtml
            frm.Show()
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            MsgBox("Die Vorschau des Parameterberichts konnte nicht angezeigt werden!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Parameterbericht")
        End Try
        ' sHtml stays "" only if the report could not be built. If the report was built but
        ' showing FrmDocument failed, the finished HTML is still returned.
        Return sHtml
    End Function

    Private Shared Function Enc(ByVal s As String) As String
        Return Net.WebUtility.HtmlEncode(s)
    End Function

    ''' <summary>
    ''' Each row holds exactly three strings: the lowercase key, its catalogue description and the
    ''' raw value. Both outputs read them by index 0, 1 and 2.
    ''' </summary>
    Private Class ReportSection
        Public Title As String
        Public Rows As New List(Of String())
    End Class

    Private Class Report
        Public Title As String
        Public SubTitle As String
        Public FileName As String
        Public Sections As New List(Of ReportSection)
    End Class

    ''' <summary>
    ''' Liest die Parameter der .par-Datei und verteilt sie auf die Abschnitte des Berichts sReportName
    ''' </summary>
    Private Shared Function BuildReport(ByVal sTemplateXml As String, ByVal sReportName As String, ByVal sParFile As String, ByVal sGerTyp As String) As Report
        ' The caller joins the folder and the file name with "\"; outside Windows that is a separator too.
        sTemplateXml = sTemplateXml.Replace("\"c, Path.DirectorySeparatorChar)
        ' A template missing from the Vorlagen folder is taken from the one shipped with the program.
        If Not File.Exists(sTemplateXml) Then
            ' If the shipped template is missing too, File.Copy throws. The exception reaches the
            ' caller's Catch and ends in its error message.
            Dim sShipped As String = Path.Combine(My.Application.Info.DirectoryPath, "Vorlagen", "Parameter.xml")
            Directory.CreateDirectory(Path.GetDirectoryName(sTemplateXml))
            File.Copy(sShipped, sTemplateXml)
        End If
        ' The match on the Name attribute is case-sensitive. A Report element without a Name
        ' attribute gives Nothing from CStr and so never matches.
        Dim xRep As XElement = XDocument.Load(sTemplateXml).Root.Elements("Report").FirstOrDefault(Function(r) CStr(r.Attribute("Name")) = sReportName)
        If xRep Is Nothing Then Throw New InvalidDataException("Bericht '" & sReportName & "' fehlt in '" & sTemplateXml & "'")

        ' Every "name(value)" pair of the file, as the reader of parameter files takes them.
        Dim sText As String = File.ReadAllText(sParFile, Encoding.GetEncoding("Windows-1252"))
        Dim values As New List(Of KeyValuePair(Of String, String))
        ' Each name(value) pair counts, anywhere in the text. For example, "abc(123456)" gives the
        ' key "abc" and the value "123456". A value ends at its first ")", so it cannot contain
        ' one. Duplicate keys are all kept in file order.
        For Each m As Match In Regex.Matches(sText, "([A-Za-z0-9.]+)\(([^)]*)\)")
            values.Add(New KeyValuePair(Of String, String)(m.Groups(1).Value, m.Groups(2).Value))
        Next
        ' The comparison lowercases the file's keys but not sKey, so callers must pass lowercase
        ' keys. The first occurrence wins. A missing key gives Nothing, which String.Format prints
        ' as empty.
        Dim GetValue = Function(sKey As String) values.Where(Function(v) v.Key.ToLower = sKey).Select(Function(v) v.Value).FirstOrDefault

        Dim rep As New Report()
        rep.Title = CStr(xRep.Attribute("Title"))
        rep.SubTitle = String.Format("Gerät: {0}   Fabriknummer: {1}   Firmware: {2}   Datum: {3}", sGerTyp, GetValue("abc"), GetValue("abe"), Now.ToString("dd.MM.yyyy HH:mm"))
        ' For example, abc "123456", type "TDS" and report "Standard" give "123456_TDS_Standard".
        rep.FileName = String.Format("{0}_{1}_{2}", GetValue("abc"), sGerTyp, sReportName)

        ' taken makes each key appear in at most one section: the first section in template order
        ' whose prefix matches. For example, with a first section of "ab;ad" and a second of "a",
        ' the key "abc" is listed only in the first. A key that occurs twice in the file is listed
        ' once, with its first value.
        Dim taken As New HashSet(Of String)
        For Each xSec As XElement In xRep.Elements("Section")
            Dim sec As New ReportSection With {.Title = CStr(xSec.Attribute("Title"))}
            ' Every Section needs a Prefix attribute, because a missing one gives Nothing and
            ' Split then throws. An empty entry, such as one after a trailing ";", matches every
            ' key that no earlier section took, because StartsWith("") is True.
            Dim prefixes() As String = CStr(xSec.Attribute("Prefix")).Split(";"c)
            For Each kv In values
                Dim sKey As String = kv.Key.ToLower
                If taken.Contains(sKey) Then Continue For
                If Not prefixes.Any(Function(p) sKey.StartsWith(p.Trim.ToLower)) Then Continue For
                taken.Add(sKey)
                ' Within a section, rows keep the order in which the keys appear in the .par file.
                sec.Rows.Add({sKey, GetDescription(sKey), kv.Value})
            Next
            rep.Sections.Add(sec)
        Next
        Return rep
    End Function

    ''' <summary>
    ''' Bezeichnung aus dem Registerkatalog des Geräts (TDS.DEL)
    ''' </summary>
    Private Shared Function GetDescription(ByVal sKey As String) As String
        ' Descriptions come from whatever catalogue TDS.DEL currently holds. Without one, every
        ' description is empty.
        If TDS.DEL Is Nothing Then Return ""
        For Each d As TTDSDELDEFINTION In TDS.DEL
            ' Only the catalogue side is lowercased here, because sKey already arrives lowercase
            ' from BuildReport. The first matching entry wins.
            If LCase(d.DEL) = sKey Then Return d.Description
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Schriften für PDFsharp: DejaVu Sans oder Arial aus den Schriftverzeichnissen des Systems
    ''' </summary>
    Private Class ReportFontResolver
        Implements IFontResolver
        ''' <summary>
        ''' This is the family name every XFont of the report uses. The resolver accepts any family
        ''' name anyway.
        ''' </summary>
        Public Const C_Family As String = "Report"

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            ' The family name and italic are ignored. Every request resolves to one of two face
            ' names, "bold" or "regular", which GetFont then receives.
            Return New FontResolverInfo(If(bold, "bold", "regular"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim bold As Boolean = faceName = "bold"
            ' The candidates are tried in order: Arial (or Arial Bold) from the system Fonts
            ' folder first, then the DejaVu Sans file at its usual Linux path.
            Dim candidates As String() = {
                Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), If(bold, "arialbd.ttf", "arial.ttf")),
                If(bold, "/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf", "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf")}
            For Each sFile As String In candidates
                If File.Exists(sFile) Then Return File.ReadAllBytes(sFile)
            Next
            ' When neither file exists, this exception reaches CreatePDFReport's Catch, so no PDF
            ' is written.
            Throw New FileNotFoundException("Keine Schrift für den Bericht gefunden", candidates(candidates.Length - 1))
        End Function
    End Class

End Class
