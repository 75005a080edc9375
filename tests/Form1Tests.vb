Imports System.IO
Imports System.Resources
Imports System.Windows.Forms
Imports Xunit

' Form1 reads Resources.resx from the working directory, as the program does at start.
' KillApp ends the process, so the forms here are disposed and never closed.
Public Class Form1Tests

    ''' <summary>
    ''' Writes a fresh Resources.resx with fixed names and the three banner flags, points the
    ''' working directory at it, then shows a new Form1 so its Load handler reads that file.
    ''' </summary>
    Private Shared Function ShowForm1(blnBottom As Boolean, blnLeft As Boolean, blnRight As Boolean) As Form1
        ' A random folder name keeps each call's resx apart from earlier tests and runs.
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(strFolder)
        ' Disposing the writer at End Using writes the resx to disk before Form1 reads it.
        Using writer As New ResXResourceWriter(Path.Combine(strFolder, "Resources.resx"))
            writer.AddResource("txtName", "Test Title")
            writer.AddResource("txtCompanyName", "Test Company")
            writer.AddResource("chkInsertBottomAd", blnBottom)
            writer.AddResource("chkInsertLeftAd", blnLeft)
            writer.AddResource("chkInsertRightAd", blnRight)
        End Using
        ' This changes the working directory for the whole process, so each test that needs these
        ' settings calls this helper again.
        Environment.CurrentDirectory = strFolder
        Dim frm As New Form1
        ' Showing the form raises its Load event, so callers see the state Load leaves behind.
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' The form must already be shown, because PerformClick raises nothing on a button that cannot
    ''' be selected; the click handler runs before this returns.
    ''' </summary>
    Private Shared Sub Generate(frm As Form1, strProduct As String, strPrice As String, strGuarantee As String)
        frm.txtProduct.Text = strProduct
        frm.txtPrice.Text = strPrice
        frm.txtGuarantee.Text = strGuarantee
        frm.btnCalculate.PerformClick()
    End Sub

    <Fact>
    Public Sub Generate_FillsTheThreeBoxesFromTheTemplate()
        Using frm As Form1 = ShowForm1(True, True, True)
            Assert.Equal("Test Title", frm.Text)
            Generate(frm, "widget pro", "19.99", "30 days")

            ' The inputs are lowercase "widget pro", "30 days" and a bare "19.99". The expected
            ' text has "Widget Pro", "30 Day" in headings and "$19.99" with the dollar sign added.
            Assert.StartsWith("Try Widget Pro for a full 30 Day Money Back Guarantee.", frm.txtGuarantee1.Text)
            Assert.EndsWith("every cent of the $19.99 you paid.", frm.txtGuarantee1.Text)
            Assert.StartsWith("Your $19.99 is safe. You have 30 days to put Widget Pro to work", frm.txtGuarantee2.Text)
            Assert.EndsWith("That is our 30 Day Promise.", frm.txtGuarantee2.Text)
            Assert.StartsWith("30 Day No-Risk Guarantee: order Widget Pro today for $19.99.", frm.txtGuarantee3.Text)
            Assert.EndsWith("no questions asked.", frm.txtGuarantee3.Text)
        End Using
    End Sub

    ''' <summary>
    ''' In these cases "1 month" gives "1 Month" in the promise name and stays "1 month" in the
    ''' sentence, and "2 years" becomes the singular "2 Year". A price typed with "$" keeps just
    ''' one.
    ''' </summary>
    <Theory>
    <InlineData("$19.99", "1 month", "$19.99", "1 Month", "1 month")>
    <InlineData("$5", "2 years", "$5", "2 Year", "2 years")>
    Public Sub Generate_FormsPriceAndGuarantee(strPrice As String, strGuarantee As String, strExpectedPrice As String, strExpectedTitle As String, strExpectedLower As String)
        Using frm As Form1 = ShowForm1(False, False, False)
            Generate(frm, "Widget", strPrice, strGuarantee)

            ' The whole second box is compared, so any wording change in the template breaks this
            ' test.
            Assert.Equal("Your " & strExpectedPrice & " is safe. You have " & strExpectedLower & " to put Widget to work, and if you are not happy with it for any reason, one short message brings you a full refund. That is our " & strExpectedTitle & " Promise.", frm.txtGuarantee2.Text)
        End Using
    End Sub

    ' -1: Form1_Load leaves that value as the designer set it.
    <Theory>
    <InlineData(False, False, False, 0, 30, 728)>
    <InlineData(True, False, False, 0, -1, 763)>
    <InlineData(False, False, True, 0, 50, 928)>
    <InlineData(False, True, True, -1, 50, -1)>
    Public Sub Load_ShowsTheBannersAndLaysOutTheWindow(blnBottom As Boolean, blnLeft As Boolean, blnRight As Boolean, intPanelLeft As Integer, intPanelTop As Integer, intWidth As Integer)
        ' Each banner's visibility must follow its flag. With none shown the panel sits at 0,30
        ' and the window is 728 wide, while a bottom banner alone gives 763 and a right banner
        ' alone gives 928 with the panel 50 down.
        Using frm As Form1 = ShowForm1(blnBottom, blnLeft, blnRight)
            Assert.Equal(blnBottom, frm.picBottomAd.Visible)
            Assert.Equal(blnLeft, frm.picLeftAd.Visible)
            Assert.Equal(blnRight, frm.picRightAd.Visible)
            If intPanelLeft >= 0 Then Assert.Equal(intPanelLeft, frm.pnlMain.Left)
            If intPanelTop >= 0 Then Assert.Equal(intPanelTop, frm.pnlMain.Top)
            If intWidth >= 0 Then Assert.Equal(intWidth, frm.Width)
        End Using
    End Sub

    <Fact>
    Public Sub Load_RestoresTheSavedInputs()
        ' These values persist in the per-user store that SaveSetting writes to, and later runs
        ' overwrite them.
        SaveSetting("Guarantee Generator", "Settings", "txtProduct", "Saved Product")
        SaveSetting("Guarantee Generator", "Settings", "txtPrice", "$9")
        SaveSetting("Guarantee Generator", "Settings", "txtGuarantee", "60 days")
        Using frm As Form1 = ShowForm1(False, False, False)
            ' Joining the three fields lets one assertion report all of them.
            Assert.Equal("Saved Product|$9|60 days", frm.txtProduct.Text & "|" & frm.txtPrice.Text & "|" & frm.txtGuarantee.Text)
        End Using
    End Sub

    ''' <summary>
    ''' "aa" in "AAaa" counts 2, so matches do not overlap (overlapping would give 3) and case is
    ''' ignored.
    ''' </summary>
    <Theory>
    <InlineData("AAaa", "aa", 2)>
    <InlineData("Guarantee", "price", 0)>
    Public Sub GetStringOccurences_CountsMatchesIgnoringCase(strInput As String, strSearch As String, intExpected As Integer)
        ' The form is never shown here, so its Load event does not fire.
        Using frm As New Form1
            Assert.Equal(intExpected, frm.GetStringOccurences(strInput, strSearch))
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsTheNamesForm1HandsIt()
        Using frm As Form1 = ShowForm1(False, False, False)
            Dim strShown As String = ""
            ' The test relies on the About box being modal: the menu click blocks while this
            ' timer, ticking on the same message loop, reads the box's labels and closes it.
            Dim timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each openForm As Form In Application.OpenForms
                                           Dim about As frmAbout = TryCast(openForm, frmAbout)
                                           If about IsNot Nothing Then
                                               ' Stopping first keeps later ticks from acting while
                                               ' the box closes.
                                               timer.Stop()
                                               strShown = about.lblSoftwareName.Text & "|" & about.lblCompanyName.Text
                                               ' Closing the box lets the blocked menu click
                                               ' return.
                                               about.btnOK.PerformClick()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            frm.AboutToolStripMenuItem.PerformClick()

            ' Both names come from txtName and txtCompanyName in the resx, which Form1 passes on
            ' to the about box.
            Assert.Equal("Test Title|Test Company", strShown)
        End Using
    End Sub

End Class
