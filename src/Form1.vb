' Runs one window where the user answers five brainstorming questions, reloads those answers at
' startup and saves them on close. Startup reads Resources.resx from the working directory for the
' window title, the company name and three optional ad images with links, then positions the main
' panel around whichever ads are enabled. It also copies an embedded example text file into a
' folder under the common application data path, which a menu item opens later. The Generate
' button joins each question label with its answer into a script shown in a separate form.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Text
Imports System.IO
Public Class Form1
    Dim blnZalnezoMachine As Boolean
    ''' <summary>
    ''' These three links are read from Resources.resx at load and opened when the matching ad image
    ''' is clicked; they stay Nothing when that file is missing.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink As String
    Dim strGLOBAL_LeftAdLink As String
    Dim strGLOBAL_RightAdLink As String
    ''' <summary>
    ''' Filled from Resources.resx at load and passed only to the About form.
    ''' </summary>
    Dim strCompanyName As String

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------
        strProgramDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Idea Goldmine"
        ' The folder must exist before the example file is written into it below, because
        ' FileStream does not create missing directories.
        If Not IO.Directory.Exists(strProgramDataFolder) Then
            Call IO.Directory.CreateDirectory(strProgramDataFolder)
        End If
        '------------------------------------------------------------------------

        blnZalnezoMachine = Directory.Exists("C:\Users\devuser\Documents\Visual Studio 2017\Projects\SampleProject")

        Dim strName As String
        Dim boolInsertBottomBanner As Boolean
        Dim boolInsertLeftAd As Boolean
        Dim boolInsertRightAd As Boolean
        ' Stays Nothing when Resources.resx is absent; the three ad flags then keep their default
        ' False, so the image branches below never touch it.
        Dim RESX As System.Resources.ResXResourceSet = Nothing

        '----------------------------------------------------------------
        If File.Exists("Resources.resx") Then
            RESX = New System.Resources.ResXResourceSet("Resources.resx")
            strName = RESX.GetString("txtName")
            strCompanyName = RESX.GetString("txtCompanyName")
            ' CBool of Nothing gives False, so a missing checkbox key simply leaves that ad
            ' switched off.
            boolInsertBottomBanner = CBool(RESX.GetObject("chkInsertBottomAd"))
            strGLOBAL_BottomAdLink = RESX.GetString("txtAdLink728x90")
            boolInsertLeftAd = CBool(RESX.GetObject("chkInsertLeftAd"))
            boolInsertRightAd = CBool(RESX.GetObject("chkInsertRightAd"))
            strGLOBAL_LeftAdLink = RESX.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = RESX.GetString("txtAdLink160x600_RIGHT")

            Me.Text = strName

            '-----------------------------------------------------------
            If File.Exists(strProgramDataFolder & "\Example.txt") Then

                ' A failed delete is ignored; the extraction below opens the file with
                ' FileMode.Create, which replaces an existing file anyway.
                Try
                    File.Delete(strProgramDataFolder & "\Example.txt")
                Catch
                End Try

            End If

            ' The name must match the manifest resource name exactly, root namespace included, or
            ' no stream is found.
            Call ExtractFileFromResource("Idea_Goldmine.Example.txt", strProgramDataFolder & "\Example.txt")
            '-----------------------------------------------------------
        Else
            Call MsgBox("Required RESX file is missing. The software will close.", MsgBoxStyle.OkOnly, "Error")
            Call KillApp()
        End If
        '----------------------------------------------------------------


        If boolInsertBottomBanner Then
            picBottomAd.Visible = True
            ' The True argument makes the key lookup case-insensitive.
            picBottomAd.Image = DirectCast(RESX.GetObject("bottom_png", True), Drawing.Image)
        Else
            picBottomAd.Visible = False
        End If

        If boolInsertLeftAd Then
            picLeftAd.Visible = True
            picLeftAd.Image = DirectCast(RESX.GetObject("left_png", True), Drawing.Image)
        Else
            picLeftAd.Visible = False
        End If

        If boolInsertRightAd Then
            picRightAd.Visible = True
            picRightAd.Image = DirectCast(RESX.GetObject("right_png", True), Drawing.Image)
        Else
            picRightAd.Visible = False
        End If

        ' Each branch handles one combination of the three ad flags and resizes the window from
        ' the designer positions of the panel and ad boxes.
        If Not boolInsertLeftAd And Not boolInsertRightAd And Not boolInsertBottomBanner Then
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75
        ElseIf Not boolInsertLeftAd And Not boolInsertRightAd And boolInsertBottomBanner Then
            pnlMain.Left = 0
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 35
        ElseIf boolInsertLeftAd And Not boolInsertRightAd And boolInsertBottomBanner Then
            ' With the right ad hidden, its designer position marks where the visible content
            ' ends, so the window is cut there plus a margin.
            Me.Width = picRightAd.Left + 15
        ElseIf boolInsertLeftAd And Not boolInsertRightAd And Not boolInsertBottomBanner Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf Not boolInsertLeftAd And boolInsertRightAd And Not boolInsertBottomBanner Then
            pnlMain.Top = 50
            pnlMain.Left = 0
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            ' For example, a 600-wide panel and a 160-wide ad give 600 + 15 + 160 + 15 + 10 = 800.
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            ' Height comes from the hidden left ad's designer top and size.
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf Not boolInsertLeftAd And boolInsertRightAd And boolInsertBottomBanner Then
            'LEFT MARGIN.
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15
        ElseIf boolInsertLeftAd And boolInsertRightAd And Not boolInsertBottomBanner Then
            ' When both side ads show without the banner only the panel moves down; with all three
            ' ads the designer layout is kept unchanged.
            pnlMain.Top = 50
        Else
            'boolInsertLeftAd And boolInsertRightAd And boolInsertBottomBanner
        End If


        ' Runs last, after the layout work, so the saved answers fill the text boxes.
        Call RestoreSettings()
    End Sub

    ''' <summary>
    ''' Each answer goes to the per-user Visual Basic settings store under application "Idea
    ''' Goldmine", section "Settings", keyed by the text box name that RestoreSettings reads back.
    ''' </summary>
    Private Sub SaveSettings()
        SaveSetting("Idea Goldmine", "Settings", "txtWhatSkills", txtWhatSkills.Text)
        SaveSetting("Idea Goldmine", "Settings", "txtWhatProblemsSolve", txtWhatProblemsSolve.Text)
        SaveSetting("Idea Goldmine", "Settings", "txtFavoriteHobbies", txtFavoriteHobbies.Text)
        SaveSetting("Idea Goldmine", "Settings", "txtOtherPeopleGoodAt", txtOtherPeopleGoodAt.Text)
        SaveSetting("Idea Goldmine", "Settings", "txtSetbacksOvercome", txtSetbacksOvercome.Text)
    End Sub

    Private Sub RestoreSettings()
        ' An empty string is the default, so a first run shows blank boxes.
        txtWhatSkills.Text = GetSetting("Idea Goldmine", "Settings", "txtWhatSkills", "")
        txtWhatProblemsSolve.Text = GetSetting("Idea Goldmine", "Settings", "txtWhatProblemsSolve", "")
        txtFavoriteHobbies.Text = GetSetting("Idea Goldmine", "Settings", "txtFavoriteHobbies", "")
        txtOtherPeopleGoodAt.Text = GetSetting("Idea Goldmine", "Settings", "txtOtherPeopleGoodAt", "")
        txtSetbacksOvercome.Text = GetSetting("Idea Goldmine", "Settings", "txtSetbacksOvercome", "")
    End Sub


    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Dim frm As New frmDisplayScript
        ' Builds label, blank line, trimmed answer, blank line, repeated for all five questions,
        ' with no trailing separator after the last answer.
        frm.txtScript.Text = lblWhatSkills.Text & vbCrLf & vbCrLf & txtWhatSkills.Text.Trim() & vbCrLf & vbCrLf & lblWhatProblemsSolve.Text & vbCrLf & vbCrLf & txtWhatProblemsSolve.Text.Trim() & vbCrLf & vbCrLf & lblFavoriteHobbies.Text & vbCrLf & vbCrLf & txtFavoriteHobbies.Text.Trim() & vbCrLf & vbCrLf & lblOtherPeopleGoodAt.Text & vbCrLf & vbCrLf & txtOtherPeopleGoodAt.Text.Trim() & vbCrLf & vbCrLf & lblSetbacksOvercome.Text & vbCrLf & vbCrLf & txtSetbacksOvercome.Text.Trim

        ' An empty answer leaves four line breaks between two labels; collapsing them to two keeps
        ' a single blank line, e.g. label, CRLF CRLF, "", CRLF CRLF, next label becomes label,
        ' CRLF CRLF, next label.
        frm.txtScript.Text = Replace(frm.txtScript.Text, vbCrLf & vbCrLf & vbCrLf & vbCrLf, vbCrLf & vbCrLf)

        frm.Show()

    End Sub

    ''' <summary>
    ''' Returns a count of how many times a particular string can be found 
    ''' within a bigger string. This routine will return 0 if the search 
    ''' string is zero length, or if the search string is not found.
    ''' </summary>
    ''' <param name="sInputStr">The input string to search within. IF 
    ''' the input is nothing, zero length, or if the search string 
    ''' cannot be found, the function returns 0.</param>
    ''' <param name="sSrchString">The search string to look for. If 
    ''' nothing or zero length, the function returns 0.
    ''' </param>
    ''' <returns>The integer count of how many times the search string was found within the input string.</returns>
    Public Function GetStringOccurences(ByVal sInputStr As String, ByVal sSrchString As String) As Integer
        Dim iPos As Integer
        Dim iCount As Integer

        ' The search is case-insensitive and counts non-overlapping matches: "aaaa" with "aa"
        ' finds index 0, jumps to 2, finds again, jumps to 4 and stops, returning 2.
        If String.IsNullOrEmpty(sInputStr) OrElse String.IsNullOrEmpty(sSrchString) Then
            Return 0
        End If

        ' Start looking at the beginning of the string.
        iPos = 0
        'Do forever... (well, until we exit the loop via an "Exit Do" 
        'statement, anyway.)
        Do
            'Look for an occurence of the search string.
            iPos = LCase(sInputStr).IndexOf(LCase(sSrchString), iPos)
            'If not found (-1), then return the count.
            If iPos = -1 Then
                'Exit the loop and return the result.
                Exit Do
            Else
                'Otherwise, increment the count.
                iCount = iCount + 1
                ' Move iPos just past end of search string to avoid 
                'an infinite loop.
                iPos = iPos + sSrchString.Length
            End If
        Loop
        Return iCount
    End Function

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Answers are saved before KillApp is called.
        Call SaveSettings()
        Call KillApp()

    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' Each ad click hands its link from Resources.resx to Process.Start, so the link opens in
        ' whatever the shell associates with it.
        Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frm As New frmAbout
        ' The software name is the window title, which load set from txtName.
        frm.strCompanyName = strCompanyName
        frm.strSoftwareName = Me.Text
        frm.ShowDialog()
    End Sub

    Public Sub ExtractFileFromResource(resourceName As String, strDestinationFilename As String)
        ' GetManifestResourceStream returns Nothing for an unknown name, which makes CopyTo fail
        ' with a NullReferenceException.
        Using stream As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(resourceName)
            Using fileStream As New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                stream.CopyTo(fileStream)
            End Using
        End Using
    End Sub

    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExampleToolStripMenuItem.Click
        ' Opens the copy extracted at load with the shell's default program for .txt files.
        Call Process.Start(strProgramDataFolder & "\Example.txt")
    End Sub
End Class
