Imports System.IO

''' <summary>
''' The jobs of the main window, run through its buttons against the stub web services.
''' </summary>
<Collection("stub services")>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly m_Form As New Form1
    Private ReadOnly SearchNameTextBox As TextBox = Find(Of TextBox)(m_Form, "SearchNameTextBox")
    Private ReadOnly SearchButton As Button = Find(Of Button)(m_Form, "SearchButton")
    Private ReadOnly ResultsGrid As DataGrid = Find(Of DataGrid)(m_Form, "ResultsGrid")
    Private ReadOnly AddButton As Button = Find(Of Button)(m_Form, "AddButton")
    Private ReadOnly LSIDsTextBox As TextBox = Find(Of TextBox)(m_Form, "LSIDsTextBox")
    Private ReadOnly GetAttrButton As Button = Find(Of Button)(m_Form, "GetAttrButton")
    Private ReadOnly ClearButton As Button = Find(Of Button)(m_Form, "ClearButton")
    Private ReadOnly AttributesTree As TreeView = Find(Of TreeView)(m_Form, "AttributesTree")
    Private ReadOnly GetAllButton As Button = Find(Of Button)(m_Form, "GetAllButton")
    Private ReadOnly ViewLocalDBButton As Button = Find(Of Button)(m_Form, "ViewLocalDBButton")

    Public Sub New()
        ' Shown as the program shows its main form, which logs in on load.
        Assert.Empty(MessagesShownBy(AddressOf m_Form.Show))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Form.Dispose()
    End Sub

    Private Function Search(ByVal text As String) As DataTable
        SearchNameTextBox.Text = text
        Assert.Empty(MessagesShownBy(AddressOf SearchButton.PerformClick))
        Return CType(ResultsGrid.DataSource, DataSet).Tables(ResultsGrid.DataMember)
    End Function

    Private Function TreeText(ByVal nodes As TreeNodeCollection) As String
        Dim text As String = ""
        For Each node As TreeNode In nodes
            text += "(" + node.Text + TreeText(node.Nodes) + ")"
        Next
        Return text
    End Function

    <Fact>
    Public Sub StartOpensTheWindowLoggedIn()
        Assert.True(m_Form.Visible)
        Assert.Equal("Weeds Web Service Sample App", m_Form.Text)
        Dim cookies As Net.CookieContainer = GetType(Form1).GetField("m_Cookies", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m_Form)
        Assert.Equal(1, cookies.Count)
    End Sub

    <Fact>
    Public Sub SearchShowsTheThreeColumnsOfTheMatchesOnly()
        Dim results As DataTable = Search("clematis")
        Assert.Equal({"NameLSID", "NameFull", "VernacularNames"}, results.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal({"Clematis vitalba L.", "Clematis paniculata J.F.Gmel."}, results.Rows.Cast(Of DataRow).Select(Function(r) r("NameFull")))
        Assert.Equal("old man's beard", results.Rows(0)("VernacularNames"))
    End Sub

    <Fact>
    Public Sub EmptySearchTextLeavesTheGridAsItWas()
        Dim results As DataTable = Search("Ulex")
        Assert.Same(results, Search(""))
        Assert.Equal(2, results.Rows.Count)
    End Sub

    <Fact>
    Public Sub AddAllVAppendsEveryLsidALine()
        LSIDsTextBox.Text = "urn:lsid:example.org:names:1007"
        Search("Ulex")
        AddButton.PerformClick()
        Assert.Equal({"urn:lsid:example.org:names:1007", "urn:lsid:example.org:names:1001", "urn:lsid:example.org:names:1008"}, LSIDsTextBox.Lines)
    End Sub

    <Fact>
    Public Sub GetTraitsShowsTheTraitsOfEachLsid()
        LSIDsTextBox.Text = "urn:lsid:example.org:names:1003" + Environment.NewLine + "urn:lsid:example.org:names:1004"
        Assert.Empty(MessagesShownBy(AddressOf GetAttrButton.PerformClick))
        Assert.Equal("(Weeds" +
                     "(Buddleja davidii Franch.(Vernacular names(buddleia))(Growth form(Shrub))(Flower colour(purple)(white)))" +
                     "(Clematis vitalba L.(Vernacular names(old man's beard))(Growth form(Climber))(Habitat(forest margins)(hedges))))",
                     TreeText(AttributesTree.Nodes))

        ' An empty box sends nothing and leaves the tree as it was.
        LSIDsTextBox.Text = ""
        GetAttrButton.PerformClick()
        Assert.Equal(2, AttributesTree.Nodes(0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheLsidsAndTheTraits()
        LSIDsTextBox.Text = "urn:lsid:example.org:names:1001"
        GetAttrButton.PerformClick()
        ClearButton.PerformClick()
        Assert.Equal("", LSIDsTextBox.Text)
        Assert.Equal(0, AttributesTree.Nodes.Count)
    End Sub

    <Fact>
    Public Sub ViewLocalDbHandsTheDatabaseFileToTheDesktop()
        ' An xdg-open of the test's own, first on PATH, writes down the file it is given.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "xdg-open"), "#!/bin/sh" + vbLf + "echo ""$1"" > """ + folder + "/opened""" + vbLf)
        Process.Start("chmod", "+x """ + folder + "/xdg-open""").WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder + ":" + oldPath)
        Try
            Assert.Empty(MessagesShownBy(AddressOf ViewLocalDBButton.PerformClick))
            Dim opened As String = Path.Combine(folder, "opened")
            Dim waited As Integer = 0
            While Not File.Exists(opened) AndAlso waited < 100
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            Assert.Equal("WeedsLocal.db", File.ReadAllText(opened).Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Fact>
    Public Sub GetAllWeedDataFillsTheLocalDatabase()
        Query("delete from tblName")
        ' Start is pressed in the Get Data dialog once it is open; it closes itself when done. A
        ' download still running after a minute is cancelled, so a broken one fails, not hangs.
        Dim timer As New Timer With {.Interval = 100}
        Dim started As Date = Date.MaxValue
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms
                                       If TypeOf form Is BusyForm AndAlso form.Visible AndAlso (started = Date.MaxValue OrElse Date.Now > started.AddMinutes(1)) Then
                                           started = Date.Now
                                           Find(Of Button)(form, "CncButton").PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Assert.Empty(MessagesShownBy(AddressOf GetAllButton.PerformClick))
        timer.Dispose()
        Assert.Equal("urn:lsid:example.org:names:1001|Ulex europaeus L.|gorse" + Environment.NewLine +
                     "urn:lsid:example.org:names:1002|Cytisus scoparius (L.) Link|broom" + Environment.NewLine +
                     "urn:lsid:example.org:names:1003|Buddleja davidii Franch.|buddleia" + Environment.NewLine +
                     "urn:lsid:example.org:names:1004|Clematis vitalba L.|old man's beard" + Environment.NewLine +
                     "urn:lsid:example.org:names:1005|Hieracium pilosella L.|mouse-ear hawkweed",
                     Query("select * from tblName order by NameLSID"))
        Assert.Equal("12", Query("select count(*) from tblAttribute"))
        Assert.Equal("pasture, roadsides, scrub", Query("select AttributeValues from tblAttribute where AttributeNameFK = 'urn:lsid:example.org:names:1001' and AttributeName = 'Habitat'"))
    End Sub

End Class
