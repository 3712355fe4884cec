''' <summary>
''' The program's strings by number. Each returns the neutral token [N] (shared/STRINGS.md), except
''' the values that the calling code needs as they are: report markup, form names, paths, formats,
''' filters, names of types, properties and registry keys, the web address, and the empty string
''' that the code uses for "none" (81).
''' </summary>
Namespace Global.App
    ''' <summary>
    ''' A set of Shared functions, each returning one fixed string by number. A few instead build
    ''' their value from Dialogs.AppInfo each time they are called. The functions hold no state, so
    ''' they can be called in any order. The strings numbered 0 to 51 are pieces of HTML.
    ''' ReportWriter joins them into a report page: AppendText writes the head, AppendLabeledImage
    ''' writes the logo and name block, AppendImage and AppendGrid write the body, and AppendFooter
    ''' closes the page. The other entries supply form captions, message texts, file dialog filters,
    ''' path suffixes and format strings. Callers join these to other values rather than using them
    ''' alone.
    ''' </summary>
    Friend NotInheritable Class StringTable
        ''' <summary>
        ''' The class has only Shared members, so this private constructor stops New StringTable()
        ''' from outside the class. It does not affect calls such as StringTable.GetString0().
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' AppendGrid opens every grid table with this tag. border="1" with cellspacing="0" draws a
        ''' border on every cell, and the border-collapse rule from GetString27 merges neighbouring
        ''' borders into single lines. width="100%" means the per-column percentages that AppendGrid
        ''' computes are shares of the page width, not pixel sizes.
        ''' </summary>
        Friend Shared Function GetString0() As String
            Return "<table border=""1"" cellspacing=""0"" cellpadding=""2"" width=""100%"">"
        End Function
        ''' <summary>
        ''' The tbody holds both the header row and the data rows, because AppendGrid writes no
        ''' separate thead. It is closed by GetString13, which must come before GetString14 closes
        ''' the table.
        ''' </summary>
        Friend Shared Function GetString1() As String
            Return "<tbody>"
        End Function
        ''' <summary>
        ''' AppendGrid uses this to start the header row and also every data row. AppendLabeledImage
        ''' has its own GetString37 with the same text, so editing this entry leaves that layout
        ''' table unchanged.
        ''' </summary>
        Friend Shared Function GetString2() As String
            Return "<tr>"
        End Function
        ''' <summary>
        ''' AppendGrid builds a header cell as GetString3, the column percent, GetString4, then
        ''' HeaderText. For example, 25 and "Task" give &lt;th width="25%"&gt;Task. HeaderText is
        ''' inserted as it stands; only data cell text goes through HtmlEncode.
        ''' </summary>
        Friend Shared Function GetString3() As String
            Return "<th width="""
        End Function
        ''' <summary>
        ''' Closes a width attribute with a percent sign and ends the tag. AppendGrid uses it after
        ''' GetString3 for header cells and after GetString7 for text cells, so any change here
        ''' reaches both. The image branch uses GetString8 instead.
        ''' </summary>
        Friend Shared Function GetString4() As String
            Return "%"">"
        End Function
        Friend Shared Function GetString5() As String
            Return String.Empty
        End Function
        ''' <summary>
        ''' Ends the header row and each data row in AppendGrid. AppendLabeledImage ends its row
        ''' with GetString44, which has the same text but is a separate entry.
        ''' </summary>
        Friend Shared Function GetString6() As String
            Return "</tr>"
        End Function
        ''' <summary>
        ''' Starts every data cell, in both the image and the text branch of AppendGrid. A cell at
        ''' 150 px in a 600 px grid starts as &lt;td width="25.
        ''' </summary>
        Friend Shared Function GetString7() As String
            Return "<td width="""
        End Function
        ''' <summary>
        ''' Follows the percent in image cells. It closes the width attribute and the td tag, then
        ''' opens an img whose src is a PNG data URI. AppendGrid always encodes with
        ''' ImageFormat.Png, so the image/png type here must match that format argument. If the two
        ''' differ, browsers may not show the picture.
        ''' </summary>
        Friend Shared Function GetString8() As String
            Return "%""><img src=""data:image/png;base64,"
        End Function
        ''' <summary>
        ''' Closes the quoted src and opens the width attribute. AppendGrid, AppendImage and
        ''' AppendLabeledImage all use it, so together with GetString10 a 16 by 16 picture ends as "
        ''' width="16" height="16". Any change here affects every embedded image.
        ''' </summary>
        Friend Shared Function GetString9() As String
            Return """ width="""
        End Function
        ''' <summary>
        ''' Closes the width value and opens the height value. It always sits between the image
        ''' width and height numbers, in every image-writing method of ReportWriter.
        ''' </summary>
        Friend Shared Function GetString10() As String
            Return """ height="""
        End Function
        ''' <summary>
        ''' Closes the img tag in grid cells only. AppendImage and AppendLabeledImage close theirs
        ''' with GetString17, which has the same text but is a separate entry.
        ''' </summary>
        Friend Shared Function GetString11() As String
            Return """>"
        End Function
        ''' <summary>
        ''' AppendGrid puts this text in a cell whose Value is Nothing. It goes in without
        ''' HtmlEncode, unlike ordinary cell values. A replacement text containing &lt; or &amp;
        ''' would therefore need to be written already encoded.
        ''' </summary>
        Friend Shared Function GetString12() As String
            Return "[12]"
        End Function
        ''' <summary>
        ''' Must come before GetString14, so that the body section closes inside the table.
        ''' </summary>
        Friend Shared Function GetString13() As String
            Return "</tbody>"
        End Function
        Friend Shared Function GetString14() As String
            Return "</table>"
        End Function
        ''' <summary>
        ''' Opens the paragraph that wraps a chart image in AppendImage. GetString18 closes it after
        ''' the img line.
        ''' </summary>
        Friend Shared Function GetString15() As String
            Return "<p>"
        End Function
        ''' <summary>
        ''' The img prefix for charts, with no surrounding cell. AppendImage passes ImageFormat.Png,
        ''' which keeps the data URI type here correct.
        ''' </summary>
        Friend Shared Function GetString16() As String
            Return "<img src=""data:image/png;base64,"
        End Function
        ''' <summary>
        ''' Ends the img tag for charts and for the logo. AppendGrid uses GetString11 for the same
        ''' text.
        ''' </summary>
        Friend Shared Function GetString17() As String
            Return """>"
        End Function
        ''' <summary>
        ''' Shared by three closings: the chart paragraph in AppendImage, and both the company name
        ''' and the address paragraphs in AppendLabeledImage. Changing it changes all three.
        ''' </summary>
        Friend Shared Function GetString18() As String
            Return "</p>"
        End Function
        ''' <summary>
        ''' Must be the very first line of the page so that browsers render in standards mode rather
        ''' than quirks mode. AppendText writes it first, so AppendText must run before any other
        ''' Append method adds to the builder.
        ''' </summary>
        Friend Shared Function GetString19() As String
            Return "<!DOCTYPE html>"
        End Function
        Friend Shared Function GetString20() As String
            Return "<html>"
        End Function
        Friend Shared Function GetString21() As String
            Return "<head>"
        End Function
        ''' <summary>
        ''' Declares the page as UTF-8. Whatever writes the finished builder to disk must use the
        ''' same encoding, or non-ASCII names and texts will show as the wrong characters.
        ''' </summary>
        Friend Shared Function GetString22() As String
            Return "<meta charset=""utf-8"">"
        End Function
        ''' <summary>
        ''' AppendText puts strHeader between this and GetString24 without encoding it. The caller
        ''' must therefore pass text that is already valid inside a title element; a &lt; or &amp;
        ''' in it is read as markup.
        ''' </summary>
        Friend Shared Function GetString23() As String
            Return "<title>"
        End Function
        Friend Shared Function GetString24() As String
            Return "</title>"
        End Function
        ''' <summary>
        ''' Opens the embedded style sheet. GetString26 to GetString28 are its three rules, and
        ''' GetString29 closes it. Each rule must stay between these two lines to apply.
        ''' </summary>
        Friend Shared Function GetString25() As String
            Return "<style>"
        End Function
        Friend Shared Function GetString26() As String
            Return "body { font-family: sans-serif; }"
        End Function
        ''' <summary>
        ''' Merges the borders drawn by border="1" in GetString0 into single lines. Without it,
        ''' browsers draw a separate border around each cell and the table edge.
        ''' </summary>
        Friend Shared Function GetString27() As String
            Return "table { border-collapse: collapse; }"
        End Function
        ''' <summary>
        ''' Browsers centre th text by default. This rule left-aligns the grid's header cells so
        ''' they line up with the data cells beneath them.
        ''' </summary>
        Friend Shared Function GetString28() As String
            Return "th { text-align: left; }"
        End Function
        Friend Shared Function GetString29() As String
            Return "</style>"
        End Function
        ''' <summary>
        ''' Ends the head. Everything AppendText writes after this belongs to the body, which
        ''' GetString31 opens.
        ''' </summary>
        Friend Shared Function GetString30() As String
            Return "</head>"
        End Function
        ''' <summary>
        ''' Opens the body, which only GetString50 in AppendFooter closes. The report therefore
        ''' needs AppendText first and AppendFooter last, with the grid, chart and logo blocks
        ''' written in between.
        ''' </summary>
        Friend Shared Function GetString31() As String
            Return "<body>"
        End Function
        Friend Shared Function GetString32() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString33() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString34() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString35() As String
            Return String.Empty
        End Function
        ''' <summary>
        ''' The layout table for the logo and company text. It has no border attribute, so unlike
        ''' the grid table from GetString0 it shows no cell lines, yet it still spans the full
        ''' width.
        ''' </summary>
        Friend Shared Function GetString36() As String
            Return "<table width=""100%"">"
        End Function
        Friend Shared Function GetString37() As String
            Return "<tr>"
        End Function
        ''' <summary>
        ''' Opens the logo cell. AppendLabeledImage writes this cell and its closing GetString40
        ''' even when there is no logo. The empty cell still keeps the name and address in the
        ''' second column.
        ''' </summary>
        Friend Shared Function GetString38() As String
            Return "<td>"
        End Function
        ''' <summary>
        ''' The logo's img prefix, with the same text as GetString16 but a separate entry.
        ''' AppendLabeledImage encodes the logo as PNG to match it.
        ''' </summary>
        Friend Shared Function GetString39() As String
            Return "<img src=""data:image/png;base64,"
        End Function
        ''' <summary>
        ''' Used twice by AppendLabeledImage: once to close the logo cell and once to close the name
        ''' and address cell.
        ''' </summary>
        Friend Shared Function GetString40() As String
            Return "</td>"
        End Function
        Friend Shared Function GetString41() As String
            Return "<td>"
        End Function
        ''' <summary>
        ''' Opens the company name paragraph. AppendLabeledImage encodes the name with HtmlEncode
        ''' before appending it, so "A &amp; B" reaches the page as A &amp;amp; B.
        ''' </summary>
        Friend Shared Function GetString42() As String
            Return "<p>"
        End Function
        ''' <summary>
        ''' Opens the address paragraph. strCompAddr is appended without encoding, unlike the name,
        ''' so any markup characters in it stay markup.
        ''' </summary>
        Friend Shared Function GetString43() As String
            Return "<p>"
        End Function
        Friend Shared Function GetString44() As String
            Return "</tr>"
        End Function
        Friend Shared Function GetString45() As String
            Return "</table>"
        End Function
        ''' <summary>
        ''' AppendFooter writes this horizontal rule just before it closes the body. It is the last
        ''' visible element of the page.
        ''' </summary>
        Friend Shared Function GetString46() As String
            Return "<hr>"
        End Function
        Friend Shared Function GetString47() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString48() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString49() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString50() As String
            Return "</body>"
        End Function
        ''' <summary>
        ''' Closes the document opened by GetString20 in AppendText. Nothing appended to the builder
        ''' after AppendFooter falls inside the html element.
        ''' </summary>
        Friend Shared Function GetString51() As String
            Return "</html>"
        End Function
        ''' <summary>
        ''' A form name, returned exactly as written. String comparison with = in Visual Basic is
        ''' case-sensitive under the default Option Compare Binary. A name differing only in case,
        ''' such as frmFastInput, would therefore not match.
        ''' </summary>
        Friend Shared Function GetString52() As String
            Return "frmFASTINPUT"
        End Function
        Friend Shared Function GetString53() As String
            Return "[53]"
        End Function
        Friend Shared Function GetString54() As String
            Return "frmLOGO"
        End Function
        Friend Shared Function GetString55() As String
            Return "[55]"
        End Function
        Friend Shared Function GetString56() As String
            Return "frmPROJECT_STATISTICS"
        End Function
        Friend Shared Function GetString57() As String
            Return "[57]"
        End Function
        Friend Shared Function GetString58() As String
            Return "[58]"
        End Function
        Friend Shared Function GetString59() As String
            Return "[59]"
        End Function
        Friend Shared Function GetString60() As String
            Return "[60]"
        End Function
        Friend Shared Function GetString61() As String
            Return "[61]"
        End Function
        ''' <summary>
        ''' A control name kept as exact text. The same case rule applies as for the form names
        ''' nearby: any comparison must use this exact casing.
        ''' </summary>
        Friend Shared Function GetString62() As String
            Return "auxLEFT"
        End Function
        Friend Shared Function GetString63() As String
            Return "[63]"
        End Function
        Friend Shared Function GetString64() As String
            Return "MaterialGrid"
        End Function
        Friend Shared Function GetString65() As String
            Return "frmPRGINFO"
        End Function
        Friend Shared Function GetString66() As String
            Return "[66]"
        End Function
        Friend Shared Function GetString67() As String
            Return "[67]"
        End Function
        Friend Shared Function GetString68() As String
            Return "[68]"
        End Function
        Friend Shared Function GetString69() As String
            Return "[69]"
        End Function
        Friend Shared Function GetString70() As String
            Return "[70]"
        End Function
        Friend Shared Function GetString71() As String
            Return "[71]"
        End Function
        Friend Shared Function GetString72() As String
            Return "[72]"
        End Function
        Friend Shared Function GetString73() As String
            Return "[73]"
        End Function
        Friend Shared Function GetString74() As String
            Return "[74]"
        End Function
        Friend Shared Function GetString75() As String
            Return "[75]"
        End Function
        Friend Shared Function GetString76() As String
            Return "[76]"
        End Function
        Friend Shared Function GetString77() As String
            Return "[77]"
        End Function
        Friend Shared Function GetString78() As String
            Return "[78]"
        End Function
        Friend Shared Function GetString79() As String
            Return "[79]"
        End Function
        Friend Shared Function GetString80() As String
            Return "[80]"
        End Function
        Friend Shared Function GetString81() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString82() As String
            Return "[82]"
        End Function
        Friend Shared Function GetString83() As String
            Return "[83]"
        End Function
        Friend Shared Function GetString84() As String
            Return "[84]"
        End Function
        Friend Shared Function GetString85() As String
            Return "[85]"
        End Function
        Friend Shared Function GetString86() As String
            Return "[86]"
        End Function
        Friend Shared Function GetString87() As String
            Return "[87]"
        End Function
        Friend Shared Function GetString88() As String
            Return "[88]"
        End Function
        Friend Shared Function GetString89() As String
            Return "[89]"
        End Function
        ''' <summary>
        ''' A file name suffix with a leading slash, meant to be joined to a folder path by
        ''' concatenation, the way LogoForm joins GetString521. Path.Combine(folder, "/recent.txt")
        ''' would return only "/recent.txt", because a leading slash makes the second part rooted.
        ''' </summary>
        Friend Shared Function GetString90() As String
            Return "/recent.txt"
        End Function
        Friend Shared Function GetString91() As String
            Return "[91]"
        End Function
        Friend Shared Function GetString92() As String
            Return "[92]"
        End Function
        ''' <summary>
        ''' A registry subkey path with no hive prefix, so it must be opened under a hive such as
        ''' Registry.CurrentUser. Values under FEATURE_BROWSER_EMULATION are named by executable
        ''' file name, for example app.exe. Their DWORD data selects which Internet Explorer mode
        ''' the WebBrowser control emulates for that program.
        ''' </summary>
        Friend Shared Function GetString93() As String
            Return "Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"
        End Function
        ''' <summary>
        ''' Includes the leading dot, the same form that Path.GetExtension returns. GetExtension
        ''' keeps the original case, so "X.EXE" gives ".EXE", and a comparison with this value needs
        ''' StringComparison.OrdinalIgnoreCase.
        ''' </summary>
        Friend Shared Function GetString94() As String
            Return ".exe"
        End Function
        Friend Shared Function GetString95() As String
            Return "[95]"
        End Function
        Friend Shared Function GetString96() As String
            Return "[96]"
        End Function
        Friend Shared Function GetString97() As String
            Return "[97]"
        End Function
        Friend Shared Function GetString98() As String
            Return "[98]"
        End Function
        Friend Shared Function GetString99() As String
            Return "[99]"
        End Function
        Friend Shared Function GetString100() As String
            Return "[100]"
        End Function
        Friend Shared Function GetString101() As String
            Return "[101]"
        End Function
        Friend Shared Function GetString102() As String
            Return "[102]"
        End Function
        ''' <summary>
        ''' The progress cell draws this directly after the clamped number. A value of 150 shows as
        ''' 100 followed by this text, and -5 as 0 followed by it. The number and this text are
        ''' centred together in the cell.
        ''' </summary>
        Friend Shared Function GetString103() As String
            Return "[103]"
        End Function
        Friend Shared Function GetString104() As String
            Return "[104]"
        End Function
        ''' <summary>
        ''' As a format string, "d" means the culture's short date pattern for a DateTime, or plain
        ''' decimal digits for an integer. For example, 42.ToString("d") gives "42", and with a
        ''' width such as "d4" it would give "0042".
        ''' </summary>
        Friend Shared Function GetString105() As String
            Return "d"
        End Function
        Friend Shared Function GetString106() As String
            Return "[106]"
        End Function
        Friend Shared Function GetString107() As String
            Return "[107]"
        End Function
        Friend Shared Function GetString108() As String
            Return "[108]"
        End Function
        Friend Shared Function GetString109() As String
            Return "[109]"
        End Function
        Friend Shared Function GetString110() As String
            Return "[110]"
        End Function
        ''' <summary>
        ''' Control.DoubleBuffered is a protected property. A name string like this can reach it
        ''' from outside a control only through reflection, such as Type.GetProperty with
        ''' BindingFlags.NonPublic Or BindingFlags.Instance. GetProperty matches names
        ''' case-sensitively by default.
        ''' </summary>
        Friend Shared Function GetString111() As String
            Return "DoubleBuffered"
        End Function
        ''' <summary>
        ''' An OpenFileDialog filter has description and pattern pairs separated by |, giving six
        ''' pairs here. FilterIndex is 1-based and follows the same order as GetString113 to
        ''' GetString118. Index 5 selects *.png, which matches ".png" from GetString117.
        ''' </summary>
        Friend Shared Function GetString112() As String
            Return "[112]|*.bmp|[112]|*.jpg|[112]|*.emf|[112]|*.gif|[112]|*.png|[112]|*.tif"
        End Function
        ''' <summary>
        ''' GetString113 to GetString118 hold the extensions of GetString112's six patterns, in the
        ''' same order and each with its dot. An extension returned by Path.GetExtension can be
        ''' compared with these, ignoring case.
        ''' </summary>
        Friend Shared Function GetString113() As String
            Return ".bmp"
        End Function
        Friend Shared Function GetString114() As String
            Return ".jpg"
        End Function
        Friend Shared Function GetString115() As String
            Return ".emf"
        End Function
        Friend Shared Function GetString116() As String
            Return ".gif"
        End Function
        Friend Shared Function GetString117() As String
            Return ".png"
        End Function
        Friend Shared Function GetString118() As String
            Return ".tif"
        End Function
        ''' <summary>
        ''' Built on every call from Dialogs.AppInfo.InstallFolder rather than stored. A change to
        ''' that value shows up on the next call.
        ''' </summary>
        Friend Shared Function GetString119() As String
            Return "/" & Dialogs.AppInfo.InstallFolder
        End Function
        ''' <summary>
        ''' Like the other folder suffixes from GetString119 to GetString130, this starts with a
        ''' slash so it can be joined to a base path by concatenation. Windows file APIs accept / as
        ''' a separator alongside \.
        ''' </summary>
        Friend Shared Function GetString120() As String
            Return "/Data"
        End Function
        Friend Shared Function GetString121() As String
            Return "/Backup"
        End Function
        Friend Shared Function GetString122() As String
            Return "/Logs"
        End Function
        Friend Shared Function GetString123() As String
            Return "/Reports"
        End Function
        Friend Shared Function GetString124() As String
            Return "/Export"
        End Function
        Friend Shared Function GetString125() As String
            Return "/Templates"
        End Function
        Friend Shared Function GetString126() As String
            Return "/Images"
        End Function
        Friend Shared Function GetString127() As String
            Return "/Help"
        End Function
        Friend Shared Function GetString128() As String
            Return "/Cache"
        End Function
        Friend Shared Function GetString129() As String
            Return "/Temp"
        End Function
        Friend Shared Function GetString130() As String
            Return "/Schema"
        End Function
        ''' <summary>
        ''' A culture name for CultureInfo. Under en-US the decimal separator is a period and the
        ''' short date pattern is month, day, year. This matters wherever the "d", "N2" or "F2"
        ''' formats in this class are applied with it.
        ''' </summary>
        Friend Shared Function GetString131() As String
            Return "en-US"
        End Function
        Friend Shared Function GetString132() As String
            Return "[132]"
        End Function
        Friend Shared Function GetString133() As String
            Return "[133]"
        End Function
        Friend Shared Function GetString134() As String
            Return "[134]"
        End Function
        Friend Shared Function GetString135() As String
            Return "[135]"
        End Function
        Friend Shared Function GetString136() As String
            Return "[136]"
        End Function
        ''' <summary>
        ''' Equal to GetType(String).FullName. Type.Name would give only "String", so a comparison
        ''' against this value must use FullName.
        ''' </summary>
        Friend Shared Function GetString137() As String
            Return "System.String"
        End Function
        Friend Shared Function GetString138() As String
            Return "[138]"
        End Function
        Friend Shared Function GetString139() As String
            Return "[139]"
        End Function
        Friend Shared Function GetString140() As String
            Return "[140]"
        End Function
        Friend Shared Function GetString142() As String
            Return "[142]"
        End Function
        ''' <summary>
        ''' The text of zero. Integer.Parse("0") and Integer.Parse("00") both give 0, but as strings
        ''' "0" = "00" is False, so numeric checks should parse first.
        ''' </summary>
        Friend Shared Function GetString143() As String
            Return "0"
        End Function
        Friend Shared Function GetString144() As String
            Return "[144]"
        End Function
        Friend Shared Function GetString145() As String
            Return "[145]"
        End Function
        Friend Shared Function GetString146() As String
            Return "[146]"
        End Function
        Friend Shared Function GetString147() As String
            Return "[147]"
        End Function
        Friend Shared Function GetString148() As String
            Return "[148]"
        End Function
        Friend Shared Function GetString149() As String
            Return "[149]"
        End Function
        Friend Shared Function GetString150() As String
            Return "[150]"
        End Function
        Friend Shared Function GetString151() As String
            Return "[151]"
        End Function
        Friend Shared Function GetString152() As String
            Return "[152]"
        End Function
        Friend Shared Function GetString153() As String
            Return "[153]"
        End Function
        Friend Shared Function GetString154() As String
            Return "[154]"
        End Function
        Friend Shared Function GetString155() As String
            Return "[155]"
        End Function
        ''' <summary>
        ''' The Windows rich edit library. It must be loaded, for example with LoadLibrary, before a
        ''' window of class RICHEDIT50W can be created, because the DLL registers that class when it
        ''' loads.
        ''' </summary>
        Friend Shared Function GetString156() As String
            Return "msftedit.dll"
        End Function
        ''' <summary>
        ''' The window class name that msftedit.dll registers. CreateParams.ClassName can use it to
        ''' back a rich text box with that library once GetString156 is loaded.
        ''' </summary>
        Friend Shared Function GetString157() As String
            Return "RICHEDIT50W"
        End Function
        ''' <summary>
        ''' GetString161 to GetString163 are names that VisualStyleInformation.ColorScheme reports
        ''' for visual style colour schemes. They are compared as exact text, so the casing of
        ''' HomeStead must stay as written.
        ''' </summary>
        Friend Shared Function GetString161() As String
            Return "NormalColor"
        End Function
        Friend Shared Function GetString162() As String
            Return "HomeStead"
        End Function
        Friend Shared Function GetString163() As String
            Return "Metallic"
        End Function
        Friend Shared Function GetString164() As String
            Return "[164]"
        End Function
        Friend Shared Function GetString165() As String
            Return "[165]"
        End Function
        Friend Shared Function GetString166() As String
            Return "[166]"
        End Function
        Friend Shared Function GetString167() As String
            Return "[167]"
        End Function
        Friend Shared Function GetString168() As String
            Return "[168]"
        End Function
        Friend Shared Function GetString169() As String
            Return "[169]"
        End Function
        Friend Shared Function GetString170() As String
            Return "[170]"
        End Function
        Friend Shared Function GetString171() As String
            Return "[171]"
        End Function
        Friend Shared Function GetString172() As String
            Return "[172]"
        End Function
        Friend Shared Function GetString173() As String
            Return "[173]"
        End Function
        Friend Shared Function GetString174() As String
            Return "[174]"
        End Function
        Friend Shared Function GetString175() As String
            Return "[175]"
        End Function
        Friend Shared Function GetString176() As String
            Return "[176]"
        End Function
        Friend Shared Function GetString177() As String
            Return "[177]"
        End Function
        Friend Shared Function GetString178() As String
            Return "[178]"
        End Function
        Friend Shared Function GetString179() As String
            Return "[179]"
        End Function
        Friend Shared Function GetString180() As String
            Return "[180]"
        End Function
        Friend Shared Function GetString181() As String
            Return "[181]"
        End Function
        Friend Shared Function GetString182() As String
            Return "[182]"
        End Function
        Friend Shared Function GetString183() As String
            Return "[183]"
        End Function
        Friend Shared Function GetString184() As String
            Return "[184]"
        End Function
        Friend Shared Function GetString185() As String
            Return "[185]"
        End Function
        Friend Shared Function GetString186() As String
            Return "[186]"
        End Function
        Friend Shared Function GetString187() As String
            Return "[187]"
        End Function
        Friend Shared Function GetString188() As String
            Return "[188]"
        End Function
        Friend Shared Function GetString189() As String
            Return "[189]"
        End Function
        Friend Shared Function GetString190() As String
            Return "[190]"
        End Function
        Friend Shared Function GetString191() As String
            Return "[191]"
        End Function
        Friend Shared Function GetString192() As String
            Return "[192]"
        End Function
        Friend Shared Function GetString193() As String
            Return "[193]"
        End Function
        Friend Shared Function GetString194() As String
            Return "[194]"
        End Function
        Friend Shared Function GetString195() As String
            Return "[195]"
        End Function
        Friend Shared Function GetString196() As String
            Return "[196]"
        End Function
        Friend Shared Function GetString197() As String
            Return "[197]"
        End Function
        Friend Shared Function GetString198() As String
            Return "[198]"
        End Function
        Friend Shared Function GetString199() As String
            Return "[199]"
        End Function
        Friend Shared Function GetString200() As String
            Return "[200]"
        End Function
        Friend Shared Function GetString201() As String
            Return "[201]"
        End Function
        Friend Shared Function GetString202() As String
            Return "[202]"
        End Function
        ''' <summary>
        ''' Same text as GetString105, "d", but a separate entry, so changing one leaves the other
        ''' as it is.
        ''' </summary>
        Friend Shared Function GetString203() As String
            Return "d"
        End Function
        ''' <summary>
        ''' A property name and, in GetString205, its value, both kept as text. A name-based lookup
        ''' matches only the exact spelling.
        ''' </summary>
        Friend Shared Function GetString204() As String
            Return "PointWidth"
        End Function
        ''' <summary>
        ''' A decimal written with a period. Double.Parse("0.5") under a culture whose decimal
        ''' separator is a comma, such as de-DE, reads the period as a group separator and returns
        ''' 5. Parsing with CultureInfo.InvariantCulture returns 0.5 in any culture.
        ''' </summary>
        Friend Shared Function GetString205() As String
            Return "0.5"
        End Function
        Friend Shared Function GetString206() As String
            Return "[206]"
        End Function
        Friend Shared Function GetString207() As String
            Return "[207]"
        End Function
        Friend Shared Function GetString208() As String
            Return "[208]"
        End Function
        Friend Shared Function GetString209() As String
            Return "[209]"
        End Function
        Friend Shared Function GetString210() As String
            Return "[210]"
        End Function
        Friend Shared Function GetString211() As String
            Return "[211]"
        End Function
        Friend Shared Function GetString212() As String
            Return "[212]"
        End Function
        Friend Shared Function GetString213() As String
            Return "[213]"
        End Function
        ''' <summary>
        ''' The general numeric format: the most compact of fixed-point or scientific notation. For
        ''' example, 1234.5.ToString("G") gives 1234.5, with no group separators.
        ''' </summary>
        Friend Shared Function GetString214() As String
            Return "G"
        End Function
        Friend Shared Function GetString215() As String
            Return "[215]"
        End Function
        Friend Shared Function GetString216() As String
            Return "[216]"
        End Function
        Friend Shared Function GetString217() As String
            Return "[217]"
        End Function
        Friend Shared Function GetString218() As String
            Return "[218]"
        End Function
        Friend Shared Function GetString219() As String
            Return "[219]"
        End Function
        Friend Shared Function GetString220() As String
            Return "[220]"
        End Function
        Friend Shared Function GetString221() As String
            Return "[221]"
        End Function
        Friend Shared Function GetString222() As String
            Return "[222]"
        End Function
        Friend Shared Function GetString223() As String
            Return "[223]"
        End Function
        Friend Shared Function GetString224() As String
            Return "[224]"
        End Function
        Friend Shared Function GetString225() As String
            Return "[225]"
        End Function
        Friend Shared Function GetString226() As String
            Return "[226]"
        End Function
        Friend Shared Function GetString227() As String
            Return "[227]"
        End Function
        Friend Shared Function GetString228() As String
            Return "[228]"
        End Function
        Friend Shared Function GetString229() As String
            Return "[229]"
        End Function
        Friend Shared Function GetString230() As String
            Return "[230]"
        End Function
        Friend Shared Function GetString231() As String
            Return "[231]"
        End Function
        Friend Shared Function GetString232() As String
            Return "[232]"
        End Function
        Friend Shared Function GetString233() As String
            Return "[233]"
        End Function
        ''' <summary>
        ''' Two decimals with group separators. Under en-US, 1234.5 gives 1,234.50 and 0.005 rounds
        ''' to 0.01, because .NET Core 3.0 and later round the exact decimal value half away from
        ''' zero.
        ''' </summary>
        Friend Shared Function GetString234() As String
            Return "N2"
        End Function
        Friend Shared Function GetString235() As String
            Return "[235]"
        End Function
        Friend Shared Function GetString236() As String
            Return "[236]"
        End Function
        Friend Shared Function GetString237() As String
            Return "[237]"
        End Function
        Friend Shared Function GetString238() As String
            Return "[238]"
        End Function
        Friend Shared Function GetString249() As String
            Return "[249]"
        End Function
        Friend Shared Function GetString251() As String
            Return "[251]"
        End Function
        Friend Shared Function GetString256() As String
            Return "[256]"
        End Function
        Friend Shared Function GetString265() As String
            Return "[265]"
        End Function
        Friend Shared Function GetString267() As String
            Return "[267]"
        End Function
        Friend Shared Function GetString268() As String
            Return "[268]"
        End Function
        Friend Shared Function GetString269() As String
            Return "[269]"
        End Function
        Friend Shared Function GetString271() As String
            Return "[271]"
        End Function
        Friend Shared Function GetString279() As String
            Return "[279]"
        End Function
        Friend Shared Function GetString281() As String
            Return "[281]"
        End Function
        Friend Shared Function GetString282() As String
            Return "[282]"
        End Function
        Friend Shared Function GetString283() As String
            Return "[283]"
        End Function
        Friend Shared Function GetString284() As String
            Return "[284]"
        End Function
        Friend Shared Function GetString285() As String
            Return "[285]"
        End Function
        Friend Shared Function GetString286() As String
            Return "[286]"
        End Function
        Friend Shared Function GetString287() As String
            Return "[287]"
        End Function
        Friend Shared Function GetString288() As String
            Return "[288]"
        End Function
        Friend Shared Function GetString289() As String
            Return "[289]"
        End Function
        Friend Shared Function GetString290() As String
            Return "[290]"
        End Function
        Friend Shared Function GetString291() As String
            Return "[291]"
        End Function
        Friend Shared Function GetString292() As String
            Return "[292]"
        End Function
        Friend Shared Function GetString293() As String
            Return "[293]"
        End Function
        Friend Shared Function GetString294() As String
            Return "[294]"
        End Function
        Friend Shared Function GetString295() As String
            Return "[295]"
        End Function
        Friend Shared Function GetString296() As String
            Return "[296]"
        End Function
        Friend Shared Function GetString297() As String
            Return "[297]"
        End Function
        Friend Shared Function GetString298() As String
            Return "[298]"
        End Function
        Friend Shared Function GetString299() As String
            Return "[299]"
        End Function
        Friend Shared Function GetString300() As String
            Return "[300]"
        End Function
        Friend Shared Function GetString301() As String
            Return "[301]"
        End Function
        Friend Shared Function GetString302() As String
            Return "[302]"
        End Function
        Friend Shared Function GetString303() As String
            Return "[303]"
        End Function
        Friend Shared Function GetString304() As String
            Return "[304]"
        End Function
        Friend Shared Function GetString305() As String
            Return "[305]"
        End Function
        Friend Shared Function GetString306() As String
            Return "[306]"
        End Function
        Friend Shared Function GetString307() As String
            Return "[307]"
        End Function
        Friend Shared Function GetString308() As String
            Return "[308]"
        End Function
        Friend Shared Function GetString309() As String
            Return "[309]"
        End Function
        Friend Shared Function GetString310() As String
            Return "[310]"
        End Function
        Friend Shared Function GetString311() As String
            Return "[311]"
        End Function
        Friend Shared Function GetString312() As String
            Return "[312]"
        End Function
        Friend Shared Function GetString313() As String
            Return "[313]"
        End Function
        Friend Shared Function GetString314() As String
            Return "[314]"
        End Function
        Friend Shared Function GetString315() As String
            Return "[315]"
        End Function
        Friend Shared Function GetString316() As String
            Return "[316]"
        End Function
        Friend Shared Function GetString317() As String
            Return "[317]"
        End Function
        Friend Shared Function GetString318() As String
            Return "[318]"
        End Function
        Friend Shared Function GetString319() As String
            Return "[319]"
        End Function
        Friend Shared Function GetString320() As String
            Return "[320]"
        End Function
        Friend Shared Function GetString321() As String
            Return "[321]"
        End Function
        Friend Shared Function GetString322() As String
            Return "[322]"
        End Function
        Friend Shared Function GetString323() As String
            Return "[323]"
        End Function
        Friend Shared Function GetString324() As String
            Return "[324]"
        End Function
        Friend Shared Function GetString325() As String
            Return "[325]"
        End Function
        ''' <summary>
        ''' Equal to GetType(DataGridViewImageCell).Name. nsiDataGridViewProgressCell inherits from
        ''' that class, so TypeOf cell Is DataGridViewImageCell is True for a progress cell, while
        ''' comparing cell.GetType().Name with this string is False.
        ''' </summary>
        Friend Shared Function GetString326() As String
            Return "DataGridViewImageCell"
        End Function
        ''' <summary>
        ''' Equal to the Name of the progress cell class. Its FullName is
        ''' "MyGANTT.nsiDataGridViewProgressCell", because the class sits in namespace
        ''' Global.MyGANTT, so only a Name comparison matches this text.
        ''' </summary>
        Friend Shared Function GetString327() As String
            Return "nsiDataGridViewProgressCell"
        End Function
        ''' <summary>
        ''' Equal to GetType(DataGridViewTextBoxCell).Name. Like GetString326, it matches only the
        ''' exact type, not subclasses.
        ''' </summary>
        Friend Shared Function GetString328() As String
            Return "DataGridViewTextBoxCell"
        End Function
        Friend Shared Function GetString329() As String
            Return "[329]"
        End Function
        Friend Shared Function GetString335() As String
            Return "[335]"
        End Function
        Friend Shared Function GetString336() As String
            Return "[336]"
        End Function
        Friend Shared Function GetString337() As String
            Return "[337]"
        End Function
        Friend Shared Function GetString338() As String
            Return "[338]"
        End Function
        Friend Shared Function GetString339() As String
            Return "[339]"
        End Function
        Friend Shared Function GetString340() As String
            Return "[340]"
        End Function
        Friend Shared Function GetString341() As String
            Return "[341]"
        End Function
        Friend Shared Function GetString342() As String
            Return "[342]"
        End Function
        Friend Shared Function GetString343() As String
            Return "[343]"
        End Function
        Friend Shared Function GetString344() As String
            Return "[344]"
        End Function
        Friend Shared Function GetString345() As String
            Return "[345]"
        End Function
        Friend Shared Function GetString346() As String
            Return "[346]"
        End Function
        Friend Shared Function GetString347() As String
            Return "[347]"
        End Function
        Friend Shared Function GetString348() As String
            Return "[348]"
        End Function
        Friend Shared Function GetString349() As String
            Return "[349]"
        End Function
        Friend Shared Function GetString350() As String
            Return "[350]"
        End Function
        Friend Shared Function GetString351() As String
            Return "[351]"
        End Function
        Friend Shared Function GetString352() As String
            Return "[352]"
        End Function
        Friend Shared Function GetString353() As String
            Return "[353]"
        End Function
        Friend Shared Function GetString354() As String
            Return "[354]"
        End Function
        Friend Shared Function GetString355() As String
            Return "[355]"
        End Function
        Friend Shared Function GetString356() As String
            Return "[356]"
        End Function
        Friend Shared Function GetString357() As String
            Return "[357]"
        End Function
        Friend Shared Function GetString358() As String
            Return "[358]"
        End Function
        Friend Shared Function GetString359() As String
            Return "[359]"
        End Function
        Friend Shared Function GetString360() As String
            Return "[360]"
        End Function
        Friend Shared Function GetString361() As String
            Return "[361]"
        End Function
        Friend Shared Function GetString362() As String
            Return "[362]"
        End Function
        Friend Shared Function GetString363() As String
            Return "[363]"
        End Function
        Friend Shared Function GetString364() As String
            Return "[364]"
        End Function
        Friend Shared Function GetString365() As String
            Return "[365]"
        End Function
        Friend Shared Function GetString366() As String
            Return "[366]"
        End Function
        ''' <summary>
        ''' Same format text as GetString234, "N2", in a separate entry. Under en-US, 1234.5 gives
        ''' 1,234.50.
        ''' </summary>
        Friend Shared Function GetString367() As String
            Return "N2"
        End Function
        Friend Shared Function GetString368() As String
            Return "[368]"
        End Function
        Friend Shared Function GetString369() As String
            Return "[369]"
        End Function
        Friend Shared Function GetString370() As String
            Return "[370]"
        End Function
        Friend Shared Function GetString371() As String
            Return "[371]"
        End Function
        Friend Shared Function GetString372() As String
            Return "[372]"
        End Function
        Friend Shared Function GetString373() As String
            Return "[373]"
        End Function
        Friend Shared Function GetString374() As String
            Return "[374]"
        End Function
        Friend Shared Function GetString375() As String
            Return "[375]"
        End Function
        Friend Shared Function GetString376() As String
            Return "[376]"
        End Function
        Friend Shared Function GetString377() As String
            Return "[377]"
        End Function
        Friend Shared Function GetString378() As String
            Return "[378]"
        End Function
        Friend Shared Function GetString379() As String
            Return "[379]"
        End Function
        Friend Shared Function GetString380() As String
            Return "[380]"
        End Function
        Friend Shared Function GetString381() As String
            Return "[381]"
        End Function
        Friend Shared Function GetString382() As String
            Return "[382]"
        End Function
        Friend Shared Function GetString383() As String
            Return "[383]"
        End Function
        Friend Shared Function GetString384() As String
            Return "[384]"
        End Function
        Friend Shared Function GetString385() As String
            Return "[385]"
        End Function
        Friend Shared Function GetString386() As String
            Return "[386]"
        End Function
        Friend Shared Function GetString387() As String
            Return "[387]"
        End Function
        Friend Shared Function GetString388() As String
            Return "[388]"
        End Function
        Friend Shared Function GetString389() As String
            Return "[389]"
        End Function
        Friend Shared Function GetString390() As String
            Return "[390]"
        End Function
        Friend Shared Function GetString391() As String
            Return "[391]"
        End Function
        Friend Shared Function GetString392() As String
            Return "[392]"
        End Function
        Friend Shared Function GetString393() As String
            Return "[393]"
        End Function
        Friend Shared Function GetString394() As String
            Return "[394]"
        End Function
        Friend Shared Function GetString395() As String
            Return "[395]"
        End Function
        Friend Shared Function GetString396() As String
            Return "[396]"
        End Function
        Friend Shared Function GetString397() As String
            Return "[397]"
        End Function
        Friend Shared Function GetString398() As String
            Return "[398]"
        End Function
        Friend Shared Function GetString399() As String
            Return "[399]"
        End Function
        Friend Shared Function GetString400() As String
            Return "[400]"
        End Function
        Friend Shared Function GetString401() As String
            Return "[401]"
        End Function
        Friend Shared Function GetString402() As String
            Return "[402]"
        End Function
        Friend Shared Function GetString403() As String
            Return "[403]"
        End Function
        Friend Shared Function GetString404() As String
            Return "[404]"
        End Function
        Friend Shared Function GetString405() As String
            Return "[405]"
        End Function
        Friend Shared Function GetString406() As String
            Return "[406]"
        End Function
        Friend Shared Function GetString407() As String
            Return "[407]"
        End Function
        Friend Shared Function GetString408() As String
            Return "[408]"
        End Function
        Friend Shared Function GetString409() As String
            Return "[409]"
        End Function
        Friend Shared Function GetString410() As String
            Return "[410]"
        End Function
        Friend Shared Function GetString411() As String
            Return "[411]"
        End Function
        ''' <summary>
        ''' One filter pair whose pattern lists several types separated by semicolons, so a single
        ''' entry shows all of them at once. Unlike GetString112, it adds *.jpeg and leaves out
        ''' *.emf and *.tif.
        ''' </summary>
        Friend Shared Function GetString412() As String
            Return "[412]|*.bmp;*.jpg;*.jpeg;*.gif;*.png"
        End Function
        Friend Shared Function GetString413() As String
            Return "[413]"
        End Function
        Friend Shared Function GetString414() As String
            Return "[414]"
        End Function
        Friend Shared Function GetString415() As String
            Return "[415]"
        End Function
        Friend Shared Function GetString416() As String
            Return "[416]"
        End Function
        Friend Shared Function GetString417() As String
            Return "[417]"
        End Function
        Friend Shared Function GetString418() As String
            Return "[418]"
        End Function
        Friend Shared Function GetString419() As String
            Return "[419]"
        End Function
        Friend Shared Function GetString420() As String
            Return "[420]"
        End Function
        Friend Shared Function GetString421() As String
            Return "[421]"
        End Function
        Friend Shared Function GetString422() As String
            Return "[422]"
        End Function
        Friend Shared Function GetString423() As String
            Return "[423]"
        End Function
        Friend Shared Function GetString424() As String
            Return "[424]"
        End Function
        Friend Shared Function GetString425() As String
            Return "[425]"
        End Function
        Friend Shared Function GetString426() As String
            Return "[426]"
        End Function
        Friend Shared Function GetString427() As String
            Return "[427]"
        End Function
        Friend Shared Function GetString428() As String
            Return "[428]"
        End Function
        Friend Shared Function GetString429() As String
            Return "[429]"
        End Function
        Friend Shared Function GetString430() As String
            Return "[430]"
        End Function
        Friend Shared Function GetString431() As String
            Return "[431]"
        End Function
        Friend Shared Function GetString432() As String
            Return "[432]"
        End Function
        Friend Shared Function GetString433() As String
            Return "[433]"
        End Function
        Friend Shared Function GetString434() As String
            Return "[434]"
        End Function
        Friend Shared Function GetString435() As String
            Return "[435]"
        End Function
        Friend Shared Function GetString436() As String
            Return "[436]"
        End Function
        Friend Shared Function GetString437() As String
            Return "[437]"
        End Function
        Friend Shared Function GetString438() As String
            Return "[438]"
        End Function
        Friend Shared Function GetString439() As String
            Return "[439]"
        End Function
        Friend Shared Function GetString440() As String
            Return "[440]"
        End Function
        Friend Shared Function GetString441() As String
            Return "[441]"
        End Function
        Friend Shared Function GetString445() As String
            Return "[445]"
        End Function
        Friend Shared Function GetString454() As String
            Return "[454]"
        End Function
        Friend Shared Function GetString455() As String
            Return "[455]"
        End Function
        Friend Shared Function GetString456() As String
            Return "[456]"
        End Function
        Friend Shared Function GetString457() As String
            Return "[457]"
        End Function
        ''' <summary>
        ''' The text of one. As with GetString143, compare parsed numbers rather than the strings
        ''' when values may carry leading zeros or spaces.
        ''' </summary>
        Friend Shared Function GetString458() As String
            Return "1"
        End Function
        Friend Shared Function GetString459() As String
            Return "[459]"
        End Function
        Friend Shared Function GetString460() As String
            Return "[460]"
        End Function
        Friend Shared Function GetString461() As String
            Return "[461]"
        End Function
        Friend Shared Function GetString462() As String
            Return "[462]"
        End Function
        Friend Shared Function GetString463() As String
            Return "[463]"
        End Function
        Friend Shared Function GetString464() As String
            Return "[464]"
        End Function
        Friend Shared Function GetString465() As String
            Return "[465]"
        End Function
        Friend Shared Function GetString466() As String
            Return "[466]"
        End Function
        Friend Shared Function GetString467() As String
            Return "[467]"
        End Function
        Friend Shared Function GetString468() As String
            Return "[468]"
        End Function
        Friend Shared Function GetString469() As String
            Return "[469]"
        End Function
        Friend Shared Function GetString470() As String
            Return "[470]"
        End Function
        Friend Shared Function GetString471() As String
            Return "[471]"
        End Function
        Friend Shared Function GetString472() As String
            Return "[472]"
        End Function
        Friend Shared Function GetString473() As String
            Return "[473]"
        End Function
        Friend Shared Function GetString474() As String
            Return "[474]"
        End Function
        Friend Shared Function GetString475() As String
            Return "[475]"
        End Function
        Friend Shared Function GetString476() As String
            Return "[476]"
        End Function
        Friend Shared Function GetString477() As String
            Return "[477]"
        End Function
        ''' <summary>
        ''' SplashForm puts this into VersionLabel on load, replacing the text set in the designer.
        ''' </summary>
        Friend Shared Function GetString478() As String
            Return "[478]"
        End Function
        ''' <summary>
        ''' GetString479, GetString480, GetString716 and GetString719 all return
        ''' Dialogs.AppInfo.Website at call time. Changing that one value updates all four.
        ''' </summary>
        Friend Shared Function GetString479() As String
            Return Dialogs.AppInfo.Website
        End Function
        Friend Shared Function GetString480() As String
            Return Dialogs.AppInfo.Website
        End Function
        Friend Shared Function GetString481() As String
            Return "[481]"
        End Function
        Friend Shared Function GetString482() As String
            Return "[482]"
        End Function
        ''' <summary>
        ''' ErrorForm appends this to the result of AppHelpers.BuildLabel() to form its caption.
        ''' </summary>
        Friend Shared Function GetString483() As String
            Return "[483]"
        End Function
        Friend Shared Function GetString484() As String
            Return "[484]"
        End Function
        Friend Shared Function GetString485() As String
            Return "[485]"
        End Function
        Friend Shared Function GetString486() As String
            Return "[486]"
        End Function
        Friend Shared Function GetString487() As String
            Return "[487]"
        End Function
        Friend Shared Function GetString488() As String
            Return "[488]"
        End Function
        Friend Shared Function GetString489() As String
            Return "[489]"
        End Function
        Friend Shared Function GetString490() As String
            Return "[490]"
        End Function
        Friend Shared Function GetString491() As String
            Return "[491]"
        End Function
        Friend Shared Function GetString492() As String
            Return "[492]"
        End Function
        Friend Shared Function GetString493() As String
            Return "[493]"
        End Function
        Friend Shared Function GetString494() As String
            Return "[494]"
        End Function
        Friend Shared Function GetString495() As String
            Return "[495]"
        End Function
        Friend Shared Function GetString496() As String
            Return "[496]"
        End Function
        Friend Shared Function GetString497() As String
            Return "[497]"
        End Function
        Friend Shared Function GetString498() As String
            Return "[498]"
        End Function
        Friend Shared Function GetString499() As String
            Return "[499]"
        End Function
        Friend Shared Function GetString500() As String
            Return "[500]"
        End Function
        Friend Shared Function GetString501() As String
            Return "[501]"
        End Function
        Friend Shared Function GetString502() As String
            Return "[502]"
        End Function
        Friend Shared Function GetString503() As String
            Return "[503]"
        End Function
        Friend Shared Function GetString504() As String
            Return "[504]"
        End Function
        Friend Shared Function GetString505() As String
            Return "[505]"
        End Function
        Friend Shared Function GetString506() As String
            Return "[506]"
        End Function
        Friend Shared Function GetString507() As String
            Return "[507]"
        End Function
        Friend Shared Function GetString508() As String
            Return "[508]"
        End Function
        Friend Shared Function GetString509() As String
            Return "[509]"
        End Function
        Friend Shared Function GetString510() As String
            Return "[510]"
        End Function
        Friend Shared Function GetString511() As String
            Return "[511]"
        End Function
        Friend Shared Function GetString512() As String
            Return "[512]"
        End Function
        Friend Shared Function GetString513() As String
            Return "[513]"
        End Function
        Friend Shared Function GetString514() As String
            Return "[514]"
        End Function
        Friend Shared Function GetString515() As String
            Return "[515]"
        End Function
        Friend Shared Function GetString516() As String
            Return "[516]"
        End Function
        Friend Shared Function GetString517() As String
            Return "[517]"
        End Function
        ''' <summary>
        ''' The pattern is "*" followed by Dialogs.AppInfo.FileExtension. An extension of ".abc"
        ''' gives *.abc. Without the dot it would give *abc, which matches any name ending in abc.
        ''' </summary>
        Friend Shared Function GetString518() As String
            Return "[518]|*" & Dialogs.AppInfo.FileExtension
        End Function
        Friend Shared Function GetString519() As String
            Return "[519]"
        End Function
        Friend Shared Function GetString520() As String
            Return "[520]"
        End Function
        ''' <summary>
        ''' LogoForm appends this to AppState.TemplatePath and passes the result to
        ''' AppHelpers.SaveConfig after SaveLOGO. The leading slash serves as the separator, so
        ''' TemplatePath is expected to end without one.
        ''' </summary>
        Friend Shared Function GetString521() As String
            Return "/config.xml"
        End Function
        ''' <summary>
        ''' SplashForm builds its caption from BuildLabel and this, paints once, then sets Text to
        ''' empty. With no border on that form, this caption never shows in a title bar.
        ''' </summary>
        Friend Shared Function GetString527() As String
            Return "[527]"
        End Function
        ''' <summary>
        ''' SplashForm puts this into DescriptionLabel on load, replacing the designer's text.
        ''' </summary>
        Friend Shared Function GetString528() As String
            Return "[528]"
        End Function
        Friend Shared Function GetString544() As String
            Return "[544]"
        End Function
        Friend Shared Function GetString547() As String
            Return "[547]"
        End Function
        ''' <summary>
        ''' LogoForm appends this to BuildLabel() for its caption.
        ''' </summary>
        Friend Shared Function GetString549() As String
            Return "[549]"
        End Function
        ''' <summary>
        ''' Two filter pairs: all files first, then the image types. LogoForm sets FilterIndex to 2,
        ''' which preselects the image types. If the user switches to *.* and picks a non-image
        ''' file, Image.FromFile throws and LogoForm shows GetString551 and GetString552.
        ''' </summary>
        Friend Shared Function GetString550() As String
            Return "[550]|*.*|[550]|*.bmp;*.jpg;*.jpeg;*.gif;*.png"
        End Function
        ''' <summary>
        ''' LogoForm uses this as the message and GetString552 as the title of the error box shown
        ''' when loading or scaling the chosen image fails.
        ''' </summary>
        Friend Shared Function GetString551() As String
            Return "[551]"
        End Function
        Friend Shared Function GetString552() As String
            Return "[552]"
        End Function
        Friend Shared Function GetString553() As String
            Return "[553]"
        End Function
        Friend Shared Function GetString554() As String
            Return "[554]"
        End Function
        Friend Shared Function GetString555() As String
            Return "[555]"
        End Function
        Friend Shared Function GetString556() As String
            Return "[556]"
        End Function
        Friend Shared Function GetString557() As String
            Return "[557]"
        End Function
        Friend Shared Function GetString558() As String
            Return "[558]"
        End Function
        Friend Shared Function GetString559() As String
            Return "[559]"
        End Function
        Friend Shared Function GetString560() As String
            Return "[560]"
        End Function
        Friend Shared Function GetString561() As String
            Return "[561]"
        End Function
        Friend Shared Function GetString562() As String
            Return "[562]"
        End Function
        Friend Shared Function GetString563() As String
            Return "[563]"
        End Function
        Friend Shared Function GetString564() As String
            Return "[564]"
        End Function
        Friend Shared Function GetString565() As String
            Return "[565]"
        End Function
        Friend Shared Function GetString566() As String
            Return "[566]"
        End Function
        Friend Shared Function GetString567() As String
            Return "[567]"
        End Function
        Friend Shared Function GetString568() As String
            Return "[568]"
        End Function
        Friend Shared Function GetString569() As String
            Return "[569]"
        End Function
        Friend Shared Function GetString570() As String
            Return "[570]"
        End Function
        Friend Shared Function GetString571() As String
            Return "[571]"
        End Function
        Friend Shared Function GetString572() As String
            Return "[572]"
        End Function
        Friend Shared Function GetString573() As String
            Return "[573]"
        End Function
        Friend Shared Function GetString574() As String
            Return "[574]"
        End Function
        Friend Shared Function GetString575() As String
            Return "[575]"
        End Function
        Friend Shared Function GetString576() As String
            Return "[576]"
        End Function
        Friend Shared Function GetString577() As String
            Return "[577]"
        End Function
        Friend Shared Function GetString578() As String
            Return "[578]"
        End Function
        Friend Shared Function GetString579() As String
            Return "[579]"
        End Function
        Friend Shared Function GetString580() As String
            Return "[580]"
        End Function
        Friend Shared Function GetString581() As String
            Return "[581]"
        End Function
        Friend Shared Function GetString582() As String
            Return "[582]"
        End Function
        Friend Shared Function GetString583() As String
            Return "[583]"
        End Function
        Friend Shared Function GetString584() As String
            Return "[584]"
        End Function
        Friend Shared Function GetString585() As String
            Return "[585]"
        End Function
        Friend Shared Function GetString586() As String
            Return "[586]"
        End Function
        Friend Shared Function GetString587() As String
            Return "[587]"
        End Function
        Friend Shared Function GetString588() As String
            Return "[588]"
        End Function
        Friend Shared Function GetString589() As String
            Return "[589]"
        End Function
        Friend Shared Function GetString590() As String
            Return "[590]"
        End Function
        Friend Shared Function GetString591() As String
            Return "[591]"
        End Function
        Friend Shared Function GetString592() As String
            Return "[592]"
        End Function
        Friend Shared Function GetString593() As String
            Return "[593]"
        End Function
        Friend Shared Function GetString594() As String
            Return "[594]"
        End Function
        Friend Shared Function GetString595() As String
            Return "[595]"
        End Function
        Friend Shared Function GetString596() As String
            Return "[596]"
        End Function
        Friend Shared Function GetString597() As String
            Return "[597]"
        End Function
        Friend Shared Function GetString598() As String
            Return "[598]"
        End Function
        Friend Shared Function GetString599() As String
            Return "[599]"
        End Function
        Friend Shared Function GetString600() As String
            Return "[600]"
        End Function
        Friend Shared Function GetString601() As String
            Return "[601]"
        End Function
        Friend Shared Function GetString602() As String
            Return "[602]"
        End Function
        Friend Shared Function GetString603() As String
            Return "[603]"
        End Function
        Friend Shared Function GetString604() As String
            Return "[604]"
        End Function
        Friend Shared Function GetString605() As String
            Return "[605]"
        End Function
        Friend Shared Function GetString606() As String
            Return "[606]"
        End Function
        Friend Shared Function GetString607() As String
            Return "[607]"
        End Function
        Friend Shared Function GetString608() As String
            Return "[608]"
        End Function
        Friend Shared Function GetString609() As String
            Return "[609]"
        End Function
        Friend Shared Function GetString610() As String
            Return "[610]"
        End Function
        Friend Shared Function GetString611() As String
            Return "[611]"
        End Function
        Friend Shared Function GetString612() As String
            Return "[612]"
        End Function
        Friend Shared Function GetString613() As String
            Return "[613]"
        End Function
        Friend Shared Function GetString614() As String
            Return "[614]"
        End Function
        Friend Shared Function GetString615() As String
            Return "[615]"
        End Function
        Friend Shared Function GetString616() As String
            Return "[616]"
        End Function
        Friend Shared Function GetString617() As String
            Return "[617]"
        End Function
        Friend Shared Function GetString618() As String
            Return "[618]"
        End Function
        Friend Shared Function GetString619() As String
            Return "[619]"
        End Function
        Friend Shared Function GetString620() As String
            Return "[620]"
        End Function
        Friend Shared Function GetString621() As String
            Return "[621]"
        End Function
        Friend Shared Function GetString622() As String
            Return "[622]"
        End Function
        Friend Shared Function GetString623() As String
            Return "[623]"
        End Function
        Friend Shared Function GetString624() As String
            Return "[624]"
        End Function
        Friend Shared Function GetString625() As String
            Return "[625]"
        End Function
        Friend Shared Function GetString626() As String
            Return "[626]"
        End Function
        Friend Shared Function GetString627() As String
            Return "[627]"
        End Function
        Friend Shared Function GetString628() As String
            Return "[628]"
        End Function
        Friend Shared Function GetString629() As String
            Return "[629]"
        End Function
        Friend Shared Function GetString630() As String
            Return "[630]"
        End Function
        Friend Shared Function GetString631() As String
            Return "[631]"
        End Function
        Friend Shared Function GetString632() As String
            Return "[632]"
        End Function
        Friend Shared Function GetString633() As String
            Return "[633]"
        End Function
        Friend Shared Function GetString634() As String
            Return "[634]"
        End Function
        Friend Shared Function GetString635() As String
            Return "[635]"
        End Function
        Friend Shared Function GetString636() As String
            Return "[636]"
        End Function
        Friend Shared Function GetString637() As String
            Return "[637]"
        End Function
        Friend Shared Function GetString638() As String
            Return "[638]"
        End Function
        Friend Shared Function GetString639() As String
            Return "[639]"
        End Function
        Friend Shared Function GetString640() As String
            Return "[640]"
        End Function
        Friend Shared Function GetString641() As String
            Return "[641]"
        End Function
        Friend Shared Function GetString642() As String
            Return "[642]"
        End Function
        Friend Shared Function GetString643() As String
            Return "[643]"
        End Function
        Friend Shared Function GetString644() As String
            Return "[644]"
        End Function
        Friend Shared Function GetString645() As String
            Return "[645]"
        End Function
        Friend Shared Function GetString646() As String
            Return "[646]"
        End Function
        Friend Shared Function GetString647() As String
            Return "[647]"
        End Function
        Friend Shared Function GetString648() As String
            Return "[648]"
        End Function
        Friend Shared Function GetString649() As String
            Return "[649]"
        End Function
        Friend Shared Function GetString650() As String
            Return "[650]"
        End Function
        Friend Shared Function GetString651() As String
            Return "[651]"
        End Function
        Friend Shared Function GetString652() As String
            Return "[652]"
        End Function
        Friend Shared Function GetString653() As String
            Return "[653]"
        End Function
        Friend Shared Function GetString654() As String
            Return "[654]"
        End Function
        Friend Shared Function GetString655() As String
            Return "[655]"
        End Function
        Friend Shared Function GetString656() As String
            Return "[656]"
        End Function
        Friend Shared Function GetString657() As String
            Return "[657]"
        End Function
        Friend Shared Function GetString658() As String
            Return "[658]"
        End Function
        Friend Shared Function GetString659() As String
            Return "[659]"
        End Function
        Friend Shared Function GetString660() As String
            Return "[660]"
        End Function
        Friend Shared Function GetString661() As String
            Return "[661]"
        End Function
        Friend Shared Function GetString662() As String
            Return "[662]"
        End Function
        Friend Shared Function GetString663() As String
            Return "[663]"
        End Function
        Friend Shared Function GetString664() As String
            Return "[664]"
        End Function
        Friend Shared Function GetString665() As String
            Return "[665]"
        End Function
        Friend Shared Function GetString666() As String
            Return "[666]"
        End Function
        Friend Shared Function GetString667() As String
            Return "[667]"
        End Function
        Friend Shared Function GetString668() As String
            Return "[668]"
        End Function
        Friend Shared Function GetString669() As String
            Return "[669]"
        End Function
        Friend Shared Function GetString670() As String
            Return "[670]"
        End Function
        Friend Shared Function GetString671() As String
            Return "[671]"
        End Function
        Friend Shared Function GetString672() As String
            Return "[672]"
        End Function
        Friend Shared Function GetString673() As String
            Return "[673]"
        End Function
        Friend Shared Function GetString674() As String
            Return "[674]"
        End Function
        Friend Shared Function GetString675() As String
            Return "[675]"
        End Function
        Friend Shared Function GetString676() As String
            Return "[676]"
        End Function
        Friend Shared Function GetString677() As String
            Return "[677]"
        End Function
        Friend Shared Function GetString678() As String
            Return "[678]"
        End Function
        Friend Shared Function GetString679() As String
            Return "[679]"
        End Function
        Friend Shared Function GetString680() As String
            Return "[680]"
        End Function
        Friend Shared Function GetString681() As String
            Return "[681]"
        End Function
        Friend Shared Function GetString682() As String
            Return "[682]"
        End Function
        Friend Shared Function GetString683() As String
            Return "[683]"
        End Function
        Friend Shared Function GetString684() As String
            Return "[684]"
        End Function
        Friend Shared Function GetString685() As String
            Return "[685]"
        End Function
        Friend Shared Function GetString686() As String
            Return "[686]"
        End Function
        Friend Shared Function GetString687() As String
            Return "[687]"
        End Function
        Friend Shared Function GetString688() As String
            Return "[688]"
        End Function
        Friend Shared Function GetString689() As String
            Return "[689]"
        End Function
        Friend Shared Function GetString690() As String
            Return "[690]"
        End Function
        Friend Shared Function GetString691() As String
            Return "[691]"
        End Function
        Friend Shared Function GetString692() As String
            Return "[692]"
        End Function
        Friend Shared Function GetString693() As String
            Return "[693]"
        End Function
        Friend Shared Function GetString694() As String
            Return "[694]"
        End Function
        Friend Shared Function GetString695() As String
            Return "[695]"
        End Function
        Friend Shared Function GetString696() As String
            Return "[696]"
        End Function
        Friend Shared Function GetString697() As String
            Return "[697]"
        End Function
        Friend Shared Function GetString698() As String
            Return "[698]"
        End Function
        Friend Shared Function GetString699() As String
            Return "[699]"
        End Function
        Friend Shared Function GetString700() As String
            Return "[700]"
        End Function
        Friend Shared Function GetString701() As String
            Return "[701]"
        End Function
        Friend Shared Function GetString702() As String
            Return "[702]"
        End Function
        Friend Shared Function GetString703() As String
            Return "[703]"
        End Function
        Friend Shared Function GetString704() As String
            Return "[704]"
        End Function
        Friend Shared Function GetString705() As String
            Return "[705]"
        End Function
        Friend Shared Function GetString706() As String
            Return "[706]"
        End Function
        Friend Shared Function GetString707() As String
            Return "[707]"
        End Function
        Friend Shared Function GetString708() As String
            Return "[708]"
        End Function
        Friend Shared Function GetString709() As String
            Return "[709]"
        End Function
        Friend Shared Function GetString710() As String
            Return "[710]"
        End Function
        ''' <summary>
        ''' Built the same way as GetString518, with "*" followed by Dialogs.AppInfo.FileExtension,
        ''' so both filters change together when that extension changes.
        ''' </summary>
        Friend Shared Function GetString711() As String
            Return "[711]|*" & Dialogs.AppInfo.FileExtension
        End Function
        Friend Shared Function GetString712() As String
            Return "[712]"
        End Function
        Friend Shared Function GetString713() As String
            Return "[713]"
        End Function
        Friend Shared Function GetString714() As String
            Return "[714]"
        End Function
        Friend Shared Function GetString715() As String
            Return "[715]"
        End Function
        ''' <summary>
        ''' Same value as GetString479, GetString480 and GetString719, read from
        ''' Dialogs.AppInfo.Website on each call.
        ''' </summary>
        Friend Shared Function GetString716() As String
            Return Dialogs.AppInfo.Website
        End Function
        Friend Shared Function GetString717() As String
            Return "[717]"
        End Function
        Friend Shared Function GetString718() As String
            Return "[718]"
        End Function
        Friend Shared Function GetString719() As String
            Return Dialogs.AppInfo.Website
        End Function
        Friend Shared Function GetString720() As String
            Return String.Empty
        End Function
        Friend Shared Function GetString721() As String
            Return "[721]"
        End Function
        Friend Shared Function GetString722() As String
            Return "[722]"
        End Function
        Friend Shared Function GetString736() As String
            Return "[736]"
        End Function
        Friend Shared Function GetString737() As String
            Return "[737]"
        End Function
        Friend Shared Function GetString738() As String
            Return "[738]"
        End Function
        Friend Shared Function GetString739() As String
            Return "[739]"
        End Function
        ''' <summary>
        ''' A separator. "a;b".Split(";"c) gives two parts, and "a;;b" gives three with an empty
        ''' middle part unless StringSplitOptions.RemoveEmptyEntries is passed.
        ''' </summary>
        Friend Shared Function GetString740() As String
            Return ";"
        End Function
        Friend Shared Function GetString741() As String
            Return "[741]"
        End Function
        Friend Shared Function GetString742() As String
            Return "[742]"
        End Function
        Friend Shared Function GetString743() As String
            Return "[743]"
        End Function
        Friend Shared Function GetString744() As String
            Return "[744]"
        End Function
        Friend Shared Function GetString745() As String
            Return "[745]"
        End Function
        Friend Shared Function GetString746() As String
            Return "[746]"
        End Function
        Friend Shared Function GetString747() As String
            Return "[747]"
        End Function
        Friend Shared Function GetString748() As String
            Return "[748]"
        End Function
        Friend Shared Function GetString749() As String
            Return "[749]"
        End Function
        Friend Shared Function GetString750() As String
            Return "[750]"
        End Function
        Friend Shared Function GetString751() As String
            Return "[751]"
        End Function
        Friend Shared Function GetString752() As String
            Return "[752]"
        End Function
        ''' <summary>
        ''' Fixed-point with two decimals and no group separators. 1234.5 gives 1234.50, unlike
        ''' "N2", which gives 1,234.50 under en-US.
        ''' </summary>
        Friend Shared Function GetString753() As String
            Return "F2"
        End Function
        Friend Shared Function GetString754() As String
            Return "[754]"
        End Function
        Friend Shared Function GetString755() As String
            Return "[755]"
        End Function
        ''' <summary>
        ''' A composite format with three placeholders. String.Format with this text and fewer than
        ''' three arguments throws FormatException. With "A", "B", "C" it gives A, B, C.
        ''' </summary>
        Friend Shared Function GetString756() As String
            Return "{0}, {1}, {2}"
        End Function
    End Class
End Namespace
