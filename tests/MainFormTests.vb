Imports System.IO
Imports System.Windows.Forms
Imports UsernamePasswordGen
Imports Xunit

' Mono's Windows Forms is not thread-safe: two forms built at once crash.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests
    ''' <summary>
    ''' Exports are read back from a "Key" folder under the user's Documents, so every export test
    ''' reads whatever the last menu click wrote there.
    ''' </summary>
    Private Shared ReadOnly KeyFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Key")
    ''' <summary>
    ''' A user name is seven characters drawn from the digits 1 to 9 and uppercase letters, so the
    ''' digit zero never matches.
    ''' </summary>
    Private Const NamePattern = "^[1-9A-Z]{7}$"
    ''' <summary>
    ''' A password is three four-character groups from the same set joined by hyphens, for example
    ''' "AB1C-9XYZ-K2M4".
    ''' </summary>
    Private Const PasswordPattern = "^[1-9A-Z]{4}-[1-9A-Z]{4}-[1-9A-Z]{4}$"

    ''' <summary>
    ''' Showing the form runs its Load handler before any test clicks a control; callers dispose the
    ''' form through Using.
    ''' </summary>
    Private Shared Function Shown() As MainForm
        Dim form As New MainForm()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Generation is driven as a user would drive it, text into the count box and then a click, so
    ''' the form's own parsing of the count is what gets tested.
    ''' </summary>
    Private Shared Sub Generate(form As MainForm, total As String)
        form.txtTotal.Text = total
        form.btnGenerate.PerformClick()
    End Sub

    ''' <summary>
    ''' Cast throws if an item in the list is not a string.
    ''' </summary>
    Private Shared Function Listed(list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' The file is read only after the click returns, so this expects the export to be written
    ''' before the menu handler finishes.
    ''' </summary>
    Private Shared Function Exported(item As ToolStripMenuItem, fileName As String) As String
        item.PerformClick()
        Return File.ReadAllText(Path.Combine(KeyFolder, fileName))
    End Function

    <Fact>
    Public Sub GenerateListsPairedNamesAndPasswords()
        Using form = Shown()
            Generate(form, "3")
            Dim names = Listed(form.flbUserNames)
            Dim passwords = Listed(form.flbPasswords)
            Assert.Equal(3, names.Length)
            Assert.Equal(3, passwords.Length)
            Assert.All(names, Sub(n) Assert.Matches(NamePattern, n))
            Assert.All(passwords, Sub(p) Assert.Matches(PasswordPattern, p))
            ' Blank lines are dropped before counting, so a trailing line break in the registrant
            ' box does not change the count of three.
            Dim lines = form.txtReg.Lines.Where(Function(l) l <> "").ToArray()
            Assert.Equal(3, lines.Length)
            ' Line k must start with name k, a slash and password k, for example
            ' "ABC1234/AB1C-9XYZ-K2M4 Registrant Info: Name:", so both lists and the text stay in
            ' step.
            For k = 0 To 2
                Assert.StartsWith(names(k) & "/" & passwords(k) & " Registrant Info: Name:", lines(k))
            Next

            ' Empty, non-numeric and negative counts add nothing.
            For Each total In {"", "abc", "-3"}
                Generate(form, total)
                Assert.Equal(3, form.flbUserNames.Items.Count)
                Assert.Equal(3, form.flbPasswords.Items.Count)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RegListExportsTheRegistrantLines()
        Using form = Shown()
            Generate(form, "3")
            ' The export must match the registrant box's text exactly, line endings included.
            Assert.Equal(form.txtReg.Text, Exported(form.RegListToolStripMenuItem, "RegList.txt"))
        End Using
    End Sub

    ' Two batches of different size: the progress bar wraps at the last batch's size on export.
    <Fact>
    Public Sub UserNamesExportsEveryBatchOneALine()
        Using form = Shown()
            Generate(form, "3")
            Generate(form, "2")
            ' A count of 0 adds nothing and leaves the bar's range for the export.
            Generate(form, "0")
            Dim names = Listed(form.flbUserNames)
            ' Three names plus two makes five, and the zero batch adds none.
            Assert.Equal(5, names.Length)
            ' The expected file joins the names with CRLF and has no line break after the last
            ' name.
            Assert.Equal(String.Join(vbCrLf, names), Exported(form.UserNamesToolStripMenuItem, "UserList.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub PasswordsExportsOneALine()
        Using form = Shown()
            Generate(form, "3")
            Assert.Equal(String.Join(vbCrLf, Listed(form.flbPasswords)), Exported(form.PasswordsToolStripMenuItem, "PassList.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub CreatePWDModJoinsThePasswordsAsComparisons()
        Using form = Shown()
            Generate(form, "3")
            ' For passwords P1, P2 and P3 the expected file reads P1" OrElse frmLog.txtPwd.Text =
            ' "P2" OrElse frmLog.txtPwd.Text = "P3, with no text before the first or after the
            ' last.
            Assert.Equal(String.Join(""" OrElse frmLog.txtPwd.Text = """, Listed(form.flbPasswords)),
                         Exported(form.CreatePWDModToolStripMenuItem, "PWDMod.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub CreateUnameModJoinsTheUserNamesAsComparisons()
        Using form = Shown()
            Generate(form, "3")
            ' The same shape for user names, compared against frmLog.txtUser.Text.
            Assert.Equal(String.Join(""" OrElse frmLog.txtUser.Text = """, Listed(form.flbUserNames)),
                         Exported(form.CreateUNameModToolStripMenuItem, "UnameMod.txt"))
        End Using
    End Sub

    ' A closed window is disposed: the menu must open a new one.
    <Fact>
    Public Sub HelpOpensTheHelpWindowAgainAfterItIsClosed()
        Using form = Shown()
            form.HelpToolStripMenuItem.PerformClick()
            Dim help = Application.OpenForms.OfType(Of frmHelp)().Single()
            Assert.True(help.Visible)
            help.Close()
            form.HelpToolStripMenuItem.PerformClick()
            ' Single fails unless exactly one help window is open, which shows the closed one is
            ' gone and only the new one remains.
            Dim again = Application.OpenForms.OfType(Of frmHelp)().Single()
            Assert.True(again.Visible)
            again.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductNameAndOKClosesIt()
        Using form = Shown()
            form.AboutToolStripMenuItem.PerformClick()
            Dim about = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.True(about.Visible)
            ' The label gets this text from the assembly's product name in the about box's Load
            ' handler.
            Assert.Equal("Username And Password Generator", about.LabelProductName.Text)
            about.OKButton.PerformClick()
            ' An empty result means OK really closed the box rather than hiding it.
            Assert.Empty(Application.OpenForms.OfType(Of AboutBox1)())
        End Using
    End Sub
End Class
