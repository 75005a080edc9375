' Builds three guarantee texts for a product from a template file and shows them on the main
' window, which also carries optional clickable ad images. On load, the form reads its title,
' company name, ad switches and ad links from a RESX file in the working directory. It then
' refreshes a copy of the embedded template in a common application data folder, sizes itself
' around the ads that are switched on, and restores the last inputs. Calculate reads that copied
' template, fills its placeholders from normalized inputs and splits the result into three parts.
' Inputs are saved on close, before KillApp runs.
Imports System.IO
Imports System.Globalization

Public Class Form1
    Dim blnDeveloperMachine As Boolean
    ''' <summary>
    ''' The three ad links are read from the RESX file during load and opened by the matching
    ''' picture box click handlers.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink As String
    Dim strGLOBAL_LeftAdLink As String
    Dim strGLOBAL_RightAdLink As String

    ''' <summary>
    ''' Kept from load only so the About box can show it.
    ''' </summary>
    Dim strCompanyName As String

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' strProgramDataFolder is shared with btnCalculate_Click and the Example menu, so it must
        ' be set before either can run.
        strProgramDataFolder = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Guarantee Generator UI"
        If Not Directory.Exists(strProgramDataFolder) Then Directory.CreateDirectory(strProgramDataFolder)

        blnDeveloperMachine = Directory.Exists("C:\Users\devuser\Documents\Visual Studio 2017\Projects\Sample Project")

        Dim AppName As String
        Dim chkInsertBottomAd, chkInsertLeftAd, chkInsertRightAd As Boolean
        Dim resxSet As System.Resources.ResXResourceSet = Nothing

        If Not File.Exists("Resources.resx") Then

            MsgBox("Required RESX file is missing. The software will close.", MsgBoxStyle.OkOnly, "Error")
            KillApp()

        Else

            ' Every setting below, including the ad images, comes from this one set, which stays
            ' open for the rest of load.
            resxSet = New System.Resources.ResXResourceSet("Resources.resx")
            AppName = resxSet.GetString("txtName")
            strCompanyName = resxSet.GetString("txtCompanyName")
            ' GetObject returns Object, and the value is converted to Boolean on assignment.
            chkInsertBottomAd = resxSet.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = resxSet.GetString("txtAdLink728x90")
            chkInsertLeftAd = resxSet.GetObject("chkInsertLeftAd")
            chkInsertRightAd = resxSet.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = resxSet.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = resxSet.GetString("txtAdLink160x600_RIGHT")

            Me.Text = AppName

            Dim strComparePath As String = strProgramDataFolder + "\Guarantee Generator Testimonials.txt"
            ' Deleting and re-extracting on every start keeps the working copy in step with the
            ' template embedded in the executable; a failed delete is ignored because extraction
            ' opens the file with FileMode.Create, which truncates it anyway.
            If File.Exists(strComparePath) Then
                Try
                    IO.File.Delete(strComparePath)
                Catch
                End Try
            End If
            ExtractFileFromResource("Guarantee_Generator.Guarantee Generator Testimonials.txt", strComparePath)

        End If

        'Setup Bottom Ad---------------------------------------------------------------
        If chkInsertBottomAd Then
            picBottomAd.Visible = True
            ' The True argument makes the resource name lookup case-insensitive.
            picBottomAd.Image = resxSet.GetObject("bottom_png", True)
        Else
            picBottomAd.Visible = False
        End If
        '----------------------------------------------------------------------------------

        'Setup left banner Ad---------------------------------------------------------------
        If chkInsertLeftAd Then
            picLeftAd.Visible = True
            picLeftAd.Image = resxSet.GetObject("left_png", True)
        Else
            picLeftAd.Visible = False
        End If
        '----------------------------------------------------------------------------------

        'Setup right banner Ad---------------------------------------------------------------
        If chkInsertRightAd Then
            picRightAd.Visible = True
            picRightAd.Image = resxSet.GetObject("right_png", True)
        Else
            picRightAd.Visible = False
        End If
        '----------------------------------------------------------------------------------

        If Not chkInsertLeftAd And Not chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 30
            pnlMain.Left = 0

            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75

        ElseIf Not chkInsertLeftAd And Not chkInsertRightAd And chkInsertBottomAd Then

            pnlMain.Left = 0
            picBottomAd.Left = 10

            Me.Width = picBottomAd.Width + 35

        ElseIf chkInsertLeftAd And Not chkInsertRightAd And chkInsertBottomAd Then

            Me.Width = picRightAd.Left + 15

        ElseIf chkInsertLeftAd And Not chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left

            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf Not chkInsertLeftAd And chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 50
            pnlMain.Left = 0

            ' Example with a 600 pixel panel and a 160 pixel right ad: the ad moves to 615 and the
            ' form becomes 600 + 15 + 160 + 15 + 10 = 800 wide.
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10

            ' The left ad's bounds set the height even though it is hidden here, so the form is as
            ' tall as the side banner slot.
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf Not chkInsertLeftAd And chkInsertRightAd And chkInsertBottomAd Then
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15

        ElseIf chkInsertLeftAd And chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 50
        Else
        End If

        ' Runs last so the restored text lands in controls that are already laid out.
        RestoreSettings()

    End Sub

    Private Sub SaveSettings()
        ' SaveSetting writes under the VB and VBA Program Settings registry key for the current
        ' user; RestoreSettings reads the same three keys.
        SaveSetting("Guarantee Generator", "Settings", "txtProduct", txtProduct.Text)
        SaveSetting("Guarantee Generator", "Settings", "txtPrice", txtPrice.Text)
        SaveSetting("Guarantee Generator", "Settings", "txtGuarantee", txtGuarantee.Text)
    End Sub

    Private Sub RestoreSettings()
        ' An empty default means the first run starts with blank fields.
        txtProduct.Text = GetSetting("Guarantee Generator", "Settings", "txtProduct", "")
        txtPrice.Text = GetSetting("Guarantee Generator", "Settings", "txtPrice", "")
        txtGuarantee.Text = GetSetting("Guarantee Generator", "Settings", "txtGuarantee", "")
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click

        Dim strTestimonialsContents As String
        strTestimonialsContents = File.ReadAllText(strProgramDataFolder + "\Guarantee Generator Testimonials.txt")

        '"%Guarantee%", %Guarantee%
        '"%Guarantee2%", %Guarantee2%
        '"%Product%", %Product%
        '"%Price%", %Price%

        Dim adjustedPrice As String = txtPrice.Text.Trim
        ' A price starting with a digit gets a dollar sign, so "47" becomes "$47", while "$47" or
        ' "USD 47" is kept as typed.
        If adjustedPrice.Length > 0 AndAlso IsNumeric(adjustedPrice(0)) Then
            adjustedPrice = "$" + adjustedPrice
        End If

        Dim adjustedProduct As String = txtProduct.Text.Trim
        Dim ti As TextInfo = New CultureInfo("en-US", False).TextInfo
        ' ToTitleCase capitalizes each word, so "my ebook" becomes "My Ebook"; words typed
        ' entirely in capitals are left as they are.
        adjustedProduct = ti.ToTitleCase(adjustedProduct)

        Dim adjustedGuarantee As String = txtGuarantee.Text.Trim

        ' %Guarantee% gets the singular form: "30 days" becomes "30 day" and then "30 Day".
        ' Replace changes every occurrence of the unit, not just the last one.
        If LCase(adjustedGuarantee).EndsWith("days") Then
            adjustedGuarantee = Replace(adjustedGuarantee, "days", "day", 1, -1, CompareMethod.Text)
        ElseIf LCase(adjustedGuarantee).EndsWith("months") Then
            adjustedGuarantee = Replace(adjustedGuarantee, "months", "month", 1, -1, CompareMethod.Text)
        ElseIf LCase(adjustedGuarantee).EndsWith("years") Then
            adjustedGuarantee = Replace(adjustedGuarantee, "years", "year", 1, -1, CompareMethod.Text)
        End If

        adjustedGuarantee = ti.ToTitleCase(adjustedGuarantee)

        ' %Guarantee2% starts again from the raw input and gets the plural lower-case form: "30
        ' day" becomes "30 days", and "30 days" already ends in "days" so it stays.
        Dim adjustedGuarantee2 As String = txtGuarantee.Text.Trim

        If LCase(adjustedGuarantee2).EndsWith("day") Then
            adjustedGuarantee2 = Replace(adjustedGuarantee2, "day", "days", 1, -1, CompareMethod.Text)
        ElseIf LCase(adjustedGuarantee2).EndsWith("month") Then
            adjustedGuarantee2 = Replace(adjustedGuarantee2, "month", "months", 1, -1, CompareMethod.Text)
        ElseIf LCase(adjustedGuarantee2).EndsWith("year") Then
            adjustedGuarantee2 = Replace(adjustedGuarantee2, "year", "years", 1, -1, CompareMethod.Text)
        End If

        ' Pluralizing turns "1 day" into "1 days", so counts of one, as digit or word, are put
        ' back to singular here.
        If LCase(adjustedGuarantee2) = "1 days" Then
            adjustedGuarantee2 = "1 day"
        ElseIf LCase(adjustedGuarantee2) = "1 months" Then
            adjustedGuarantee2 = "1 month"
        ElseIf LCase(adjustedGuarantee2) = "1 years" Then
            adjustedGuarantee2 = "1 year"
        ElseIf LCase(adjustedGuarantee2) = "one days" Then
            adjustedGuarantee2 = "one day"
        ElseIf LCase(adjustedGuarantee2) = "one months" Then
            adjustedGuarantee2 = "one month"
        ElseIf LCase(adjustedGuarantee2) = "one years" Then
            adjustedGuarantee2 = "one year"
        End If

        adjustedGuarantee2 = LCase(adjustedGuarantee2)

        ' All four placeholders are matched case-insensitively and every occurrence is replaced.
        Dim newTestimonialsContents As String = Replace(Replace(Replace(Replace(strTestimonialsContents, _
                                                                               "%Guarantee%", adjustedGuarantee, 1, -1, CompareMethod.Text), _
                                                                               "%Guarantee2%", adjustedGuarantee2, 1, -1, CompareMethod.Text), _
                                                                               "%Product%", adjustedProduct, 1, -1, CompareMethod.Text), _
                                                                               "%Price%", adjustedPrice, 1, -1, CompareMethod.Text)

        ' Each text runs from its own label to the next one's; the third passes an empty end
        ' label. The trimmed parts go straight to the three output boxes.
        Dim strGuarantee_1 As String = GetStringPart(newTestimonialsContents, "Guarantee 1:", "Guarantee 2:", False).Trim
        Dim strGuarantee_2 As String = GetStringPart(newTestimonialsContents, "Guarantee 2:", "Guarantee 3:", False).Trim
        Dim strGuarantee_3 As String = GetStringPart(newTestimonialsContents, "Guarantee 3:", "", False).Trim


        txtGuarantee1.Text = strGuarantee_1
        txtGuarantee2.Text = strGuarantee_2
        txtGuarantee3.Text = strGuarantee_3

    End Sub

    ''' <summary>
    ''' Counts non-overlapping, case-insensitive matches: the search resumes after each hit, so
    ''' "aAa" searched for "aa" gives 1.
    ''' </summary>
    Public Function GetStringOccurences(ByVal sInputStr As String, sSrchString As String) As Integer
        Dim loc As Integer
        Dim count As Integer
        Do
            ' Both strings are lower-cased on every pass, so positions match the original text one
            ' for one.
            loc = LCase(sInputStr).IndexOf(LCase(sSrchString), loc)

            If (loc <> -1) Then
                count += 1
                loc += sSrchString.Length
            End If
        Loop While loc <> -1

        Return count
    End Function

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Settings are saved before KillApp so the last inputs reach the registry.
        SaveSettings()
        KillApp()

    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' Process.Start hands the link text to the shell, which opens it with its default handler.
        Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

        Dim frmAbout As New frmAbout

        '---- Set the company and software names

        frmAbout.strCompanyName = strCompanyName
        ' The form title was set from the RESX name during load, so the About box shows that name.
        frmAbout.strSoftwareName = Me.Text

        frmAbout.ShowDialog()

    End Sub

    Public Sub ExtractFileFromResource(resourceName As String, strDestinationFilename As String)
        ' Manifest resource names carry the root namespace before the file name, as in the call
        ' made during load.
        Using resFilestream As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
            Using fileToWrite As New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                resFilestream.CopyTo(fileToWrite)
            End Using
        End Using
    End Sub

    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExampleToolStripMenuItem.Click
        ' The file opens in whatever program the shell associates with .txt files.
        Process.Start(strProgramDataFolder + "\Example.txt")
    End Sub
End Class
