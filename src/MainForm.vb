' Generates batches of random user names and passwords, shows them in two list boxes and pairs
' each new pair into a registration line in txtReg. Each export menu handler reads one of these
' lists or txtReg and writes a text file into a Key folder under the user's Documents.
' SetUpProgress must run before MatchClick and the exports, because it sets the shared count n and
' the progress bar range. MatchClick and each export advance the progress bar once per item and
' reset it to zero when it reaches n.
Imports System.IO
Imports System.Security.Cryptography

Public Class MainForm
    Private alphL As String
    Private alphS As String
    Private num As String
    Private sym As String
    Private lastUserName As String
    Private lastPassword As String
    ''' <summary>
    ''' Count of registrations from the last generation; MatchClick and the exports compare the
    ''' progress bar value against it to show "Finished." and reset.
    ''' </summary>
    Private n As Integer

    ''' <summary>
    ''' Random subclass whose two-argument Next draws from the system cryptographic generator; every
    ''' call in this form uses only that overload.
    ''' </summary>
    Private Class SecureRandom
        Inherits Random

        Private ReadOnly rng As RandomNumberGenerator = RandomNumberGenerator.Create()

        ''' <summary>
        ''' Takes four random bytes as an unsigned 32-bit number and reduces it modulo the range
        ''' width, so the result lies in [minValue, maxValue). For example, Next(1, 3) gives 1 + (u
        ''' Mod 2), which is 1 or 2.
        ''' </summary>
        Public Overrides Function [Next](minValue As Integer, maxValue As Integer) As Integer
            Dim bytes(3) As Byte
            rng.GetBytes(bytes)
            Return minValue + CInt(BitConverter.ToUInt32(bytes, 0) Mod CUInt(maxValue - minValue))
        End Function
    End Class

    ''' <summary>
    ''' Integer.Parse throws on non-numeric text, so callers check txtTotal first, as
    ''' btnGenerate_Click does.
    ''' </summary>
    Private Sub SetUpProgress()
        n = Integer.Parse(txtTotal.Text)
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = n
        ProgressBar1.Value = 0
    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        flbPasswords.Items.Clear()
        flbUserNames.Items.Clear()

        ' The export handlers write their files into this folder.
        Dim dirinfo As DirectoryInfo = New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key")
        If Not dirinfo.Exists Then dirinfo.Create()
    End Sub


    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        ' Only a whole number above 0 generates: other text, like an empty box, adds nothing and
        ' leaves the progress bar's range as it was.
        If Integer.TryParse(txtTotal.Text, Nothing) AndAlso Integer.Parse(txtTotal.Text) > 0 Then
            Dim TotalNumberOfRegs As Integer = Integer.Parse(txtTotal.Text)
            ' Resets the progress bar to 0..n before the loop, and MatchClick then advances it
            ' once per registration.
            SetUpProgress()
            Dim myNumGenerator As New SecureRandom()
            Dim i As Integer
            For i = 1 To TotalNumberOfRegs
                Dim UName As String = ""
                Dim randomValue2 As Int32
                Dim index2 As Integer
                ' Builds a 7-character name. Each position picks a digit 1–9 or a capital A–Z with
                ' equal chance, so zero never appears.
                For index2 = 1 To 7
                    randomValue2 = myNumGenerator.Next(1, 3)
                    Dim str2 As String
                    If randomValue2 = 1 Then
                        str2 = myNumGenerator.Next(1, 10).ToString()
                    Else
                        ' The enum bounds 65 and 90 with upper + 1 as the exclusive maximum give
                        ' codes 65..90, which Chr turns into 'A'..'Z'.
                        str2 = Chr(myNumGenerator.Next(sAlphabeticalCharacters.lower, (sAlphabeticalCharacters.upper + 1)))
                    End If
                    UName += str2
                Next index2
                flbUserNames.Items.Add(UName)
                '---------------------------------------------------------
                'Create a random password from digits and capital letters
                Dim str As String = ""
                Dim strNum As String = ""
                Dim strSym As String = ""
                Dim index As Integer
                For index = 1 To 4
                    Dim randomValue As Int32 = myNumGenerator.Next(1, 3)
                    Dim str1 As String
                    If randomValue = 1 Then
                        str1 = myNumGenerator.Next(1, 10).ToString()
                    Else
                        str1 = Chr(myNumGenerator.Next(sAlphabeticalCharacters.lower, (sAlphabeticalCharacters.upper + 1)))
                    End If
                    str += str1
                Next index
                For index = 1 To 4
                    Dim randomValue As Int32 = myNumGenerator.Next(1, 3)
                    Dim str1 As String
                    If randomValue = 1 Then
                        str1 = myNumGenerator.Next(1, 10).ToString()
                    Else
                        str1 = Chr(myNumGenerator.Next(sAlphabeticalCharacters.lower, (sAlphabeticalCharacters.upper + 1)))
                    End If
                    strNum += str1
                Next index
                For index = 1 To 4
                    Dim randomValue As Int32 = myNumGenerator.Next(1, 3)
                    Dim str1 As String
                    If randomValue = 1 Then
                        str1 = myNumGenerator.Next(1, 10).ToString()
                    Else
                        str1 = Chr(myNumGenerator.Next(sAlphabeticalCharacters.lower, (sAlphabeticalCharacters.upper + 1)))
                    End If
                    strSym += str1
                Next index
                ' Joins the three 4-character groups with hyphens into a 14-character password,
                ' for example "A7KQ-3B9Z-M2X4".
                Dim Pwd As String = str + "-" + strNum + "-" + strSym
                flbPasswords.Items.Add(Pwd)
                ' Must run after both Add calls, because MatchClick pairs the last item in each
                ' list.
                MatchClick()
            Next i
        Else

        End If
    End Sub


    Private Sub RegListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegListToolStripMenuItem.Click
        lblPercent.Text = ""
        lblPercent.Visible = True
        ProgressBar1.Visible = True
        ' The old file is deleted first, so the append flag below still leaves a file holding only
        ' the current txtReg text.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\RegList.txt") Then
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\RegList.txt")
        End If
        Dim Outfile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\RegList.txt"
        ' For strings, > "" is true for any non-empty text, so an empty txtReg writes nothing.
        If txtReg.Text > "" Then
            My.Computer.FileSystem.WriteAllText(Outfile, txtReg.Text, True)
        End If
        lblPercent.Text = "File Created."
        ProgressBar1.Visible = False
    End Sub

    Private Sub UserNamesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserNamesToolStripMenuItem.Click
        lblPercent.Text = ""
        lblPercent.Visible = True
        ProgressBar1.Visible = True
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\UserList.txt") Then
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\UserList.txt")
        End If
        Dim Outfile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\UserList.txt"
        TextBox1.Text = String.Empty
        ' Joins the names with newlines in TextBox1 and advances the progress bar once per name.
        ' The "Finished." reset only happens when the list holds exactly n items.
        For Each userName As String In flbUserNames.Items
            If TextBox1.Text = String.Empty Then
                TextBox1.Text = userName
                ProgressBar1.Value += 1
                ' Percent is value × 100 / maximum, truncated by Int; for example, 2 of 3 gives 66
                ' %.
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %          "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            Else
                TextBox1.Text &= ControlChars.NewLine & userName
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %          "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            End If
        Next
        If flbUserNames.Items.Count > -1 Then
            ' Overwrite mode (False) replaces any earlier contents of the file.
            My.Computer.FileSystem.WriteAllText(Outfile, TextBox1.Text, False)
        End If
        ProgressBar1.Visible = False
    End Sub

    Private Sub PasswordsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasswordsToolStripMenuItem.Click
        lblPercent.Text = ""
        lblPercent.Visible = True
        ProgressBar1.Visible = True
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\PassList.txt") Then
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\PassList.txt")
        End If
        Dim Outfile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\PassList.txt"
        TextBox1.Text = String.Empty
        ' Same joining and progress counting as the user name export, but over the password list.
        For Each password As String In flbPasswords.Items
            If TextBox1.Text = String.Empty Then
                TextBox1.Text = password
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %           "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            Else
                TextBox1.Text &= ControlChars.NewLine & password
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %           "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            End If
        Next
        If flbUserNames.Items.Count > -1 Then
            My.Computer.FileSystem.WriteAllText(Outfile, TextBox1.Text, False)
        End If
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike the other exports, this one does not delete the file first; the overwrite flag on
    ''' WriteAllText still replaces the old contents.
    ''' </summary>
    Private Sub CreatePWDModToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreatePWDModToolStripMenuItem.Click
        lblPercent.Text = ""
        lblPercent.Visible = True
        ProgressBar1.Visible = True
        Dim Outfile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\PWDMod.txt"
        TextBox1.Text = String.Empty
        For Each password As String In flbPasswords.Items
            If TextBox1.Text = String.Empty Then
                TextBox1.Text = password
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %                "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            Else
                lblPercent.Text = ""
                ' """ in a VB string is a single quote character, so items A, B, C become A"
                ' OrElse frmLog.txtPwd.Text = "B" OrElse frmLog.txtPwd.Text = "C. This is text
                ' meant to be enclosed in a pair of quotes to form a chained comparison.
                TextBox1.Text &= """ OrElse frmLog.txtPwd.Text = """ + password
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %                "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            End If
        Next
        If flbUserNames.Items.Count > -1 Then
            My.Computer.FileSystem.WriteAllText(Outfile, TextBox1.Text, False)
        End If
        ProgressBar1.Visible = False
    End Sub

    Private Sub CreateUNameModToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateUNameModToolStripMenuItem.Click
        lblPercent.Text = ""
        lblPercent.Visible = True
        ProgressBar1.Visible = True
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\UnameMod.txt") Then
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\UnameMod.txt")
        End If
        Dim Outfile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Key\UnameMod.txt"
        TextBox1.Text = String.Empty
        ' Same pattern as the password version, producing comparisons against frmLog.txtUser.Text,
        ' for example A" OrElse frmLog.txtUser.Text = "B.
        For Each userName As String In flbUserNames.Items
            If TextBox1.Text = String.Empty Then
                TextBox1.Text = userName
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %                "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            Else
                lblPercent.Text = ""
                TextBox1.Text &= """ OrElse frmLog.txtUser.Text = """ + userName
                ProgressBar1.Value += 1
                lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %               "
                lblPercent.Refresh()
                If ProgressBar1.Value = n Then
                    ProgressBar1.Value = 0
                    lblPercent.Text = "Finished."
                End If
            End If
        Next
        If flbUserNames.Items.Count > -1 Then
            My.Computer.FileSystem.WriteAllText(Outfile, TextBox1.Text, False)
        End If
        ProgressBar1.Visible = False
    End Sub


    ''' <summary>
    ''' Records the newest user name and password and appends one registration line for them to
    ''' txtReg. It then advances the shared progress bar by one, which is why btnGenerate_Click
    ''' calls it once per loop pass.
    ''' </summary>
    Public Sub MatchClick()
        lblPercent.Text = ""
        lblPercent.Visible = True
        ProgressBar1.Visible = True
        ' Walks each list to its end so the fields hold the last-added item, which is the pair
        ' just generated.
        For Each userName In flbUserNames.Items
            lastUserName = userName.ToString
        Next
        For Each password In flbPasswords.Items
            lastPassword = password.ToString
        Next
        ' The line has the form name/password followed by blank registrant fields, ending in a
        ' newline so each registration is on its own line.
        txtReg.AppendText(lastUserName + "/" + lastPassword + " Registrant Info: Name:      Address:      Email:    Purchase Date:    " + ControlChars.NewLine)
        ProgressBar1.Value = ProgressBar1.Value + 1
        lblPercent.Text = Int(ProgressBar1.Value * 100 / ProgressBar1.Maximum) & " %     "
        lblPercent.Refresh()
        ' After the nth registration the bar returns to its minimum. This leaves the value at zero
        ' for the export handlers, which count from there again.
        If ProgressBar1.Value = n Then
            ProgressBar1.Value = ProgressBar1.Minimum
            lblPercent.Text = "Finished."
        End If
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' ASCII codes of 'Z' (upper) and 'A' (lower), used as the inclusive bounds for random capital
    ''' letters.
    ''' </summary>
    Private Enum sAlphabeticalCharacters
        upper = 90
        lower = 65
    End Enum


    Private Sub txtTotal_TextChanged(sender As Object, e As EventArgs) Handles txtTotal.TextChanged
        ' Val reads the leading number of the text, so "3001abc" also warns. The check runs on
        ' every edit, but it only warns and does not block generation.
        If Val(txtTotal.Text) > 3000 Then
            MessageBox.Show("This program will seriously bog generating greater than 3000 usernames and passwords. Please select a smaller number.", "Warning!")
        End If
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        ' Shows the default instance without blocking, so the main form stays usable.
        frmHelp.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
End Class
