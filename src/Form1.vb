' A plant-names lookup form that logs into a names web service as guest when it loads, searches it
' by full name and shows the matching rows in a grid. The LSIDs of those rows can be collected
' into a text box, one per line. That list is then sent to a weeds web service, and the XML it
' returns is drawn as a tree by the recursive pair FillTree and AddNodeToTree. The names service's
' cookie container is set at load, so the login session carries over to later searches.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private m_WeedsService As New WeedsWebService.WeedsPublicWebService
    Private m_NamesService As New NamesWebService.NamesPublicWebService
    ''' <summary>
    ''' Only the names service is given this container; the weeds service calls send no shared
    ''' cookies.
    ''' </summary>
    Private m_Cookies As New Net.CookieContainer
    ''' <summary>
    ''' One instance, reused on every Get All click.
    ''' </summary>
    Private m_BusyForm As New BusyForm

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            m_NamesService.CookieContainer = m_Cookies
            Dim loginSuccess As Boolean
            Dim passWord() As Byte
            Dim HashProvider As New SHA1CryptoServiceProvider
            Dim uniEncoding As New UnicodeEncoding
            passWord = HashProvider.ComputeHash(uniEncoding.GetBytes(""))
            ' A failed login only shows a message; the form still opens, and later searches may
            ' then fail.
            loginSuccess = m_NamesService.Login("guest", passWord)
            If Not loginSuccess Then
                MsgBox("Failed to connect to names service")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        Cursor.Current = Cursors.WaitCursor
        Try
            If SearchNameTextBox.Text.Length > 0 Then
                Dim searchSetting As New NamesWebService.SearchSetting
                searchSetting.SearchField = "full name"
                searchSetting.SearchText1 = SearchNameTextBox.Text
                ' The service's XML is read back into a DataSet through a StringReader.
                Dim xmlString As String = m_NamesService.SearchCategoryDataSet("plant names", New NamesWebService.SearchSetting() {searchSetting}).OuterXml
                Dim xmlDS As New DataSet
                Dim reader As New StringReader(xmlString)
                xmlDS.ReadXml(reader)

                Dim modDS As New DataSet
                Dim modDT As DataTable = modDS.Tables.Add("plant names")
                modDT.Columns.Add("NameLSID")
                modDT.Columns.Add("NameFull")
                modDT.Columns.Add("VernacularNames")
                ' MissingSchemaAction.Ignore drops every table and column not defined above, so
                ' the grid shows only these three columns. The table name must equal the service's
                ' table name for any rows to merge.
                modDS.Merge(xmlDS, False, MissingSchemaAction.Ignore)

                ResultsGrid.DataSource = modDS
                ResultsGrid.DataMember = "plant names"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Reached even after an error, because the catch swallows the exception.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        If Not ResultsGrid.DataSource Is Nothing Then
            Dim resultDS As DataSet = CType(ResultsGrid.DataSource, DataSet)
            ' Adds each row's NameLSID with no duplicate check. A newline goes in only when text
            ' already exists, so there is no leading blank line: "a" plus rows b and c gives "a",
            ' "b", "c" on three lines.
            For Each row As DataRow In resultDS.Tables(0).Rows
                If LSIDsTextBox.Text.Length > 0 Then
                    LSIDsTextBox.Text += Environment.NewLine
                End If
                LSIDsTextBox.Text += row("NameLSID").ToString
            Next row
        End If
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        LSIDsTextBox.Text = ""
        AttributesTree.Nodes.Clear()
    End Sub

    Private Sub GetAttrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetAttrButton.Click
        Cursor.Current = Cursors.WaitCursor
        Try
            If LSIDsTextBox.Text.Length > 0 Then
                AttributesTree.Nodes.Clear()
                ' Lines splits the box into one array element per LSID.
                Dim attrXmlString As String = m_WeedsService.ListWeedTraits(LSIDsTextBox.Lines).OuterXml
                Dim attrXmlDoc As New Xml.XmlDocument
                attrXmlDoc.LoadXml(attrXmlString)
                Dim n As Xml.XmlNode
                For Each n In attrXmlDoc.ChildNodes
                    FillTree(n, AttributesTree.Nodes)
                Next
                ' If the response adds no tree node, Item(0) throws and the catch shows the
                ' message.
                AttributesTree.Nodes.Item(0).Expand()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FillTree(ByVal node As System.Xml.XmlNode, ByVal parentnode As System.Windows.Forms.TreeNodeCollection)
        ' Text and CDATA children are skipped here because CreateTreeNodeFromXmlNode already shows
        ' them under their parent element.
        If node Is Nothing OrElse node.NodeType = Xml.XmlNodeType.Text OrElse node.NodeType = Xml.XmlNodeType.CDATA OrElse node.NodeType = Xml.XmlNodeType.XmlDeclaration Then Exit Sub
        ' Children recurse into the returned collection, so they nest under the node just added.
        Dim nl As Windows.Forms.TreeNodeCollection = AddNodeToTree(node, parentnode)
        Dim n As System.Xml.XmlNode
        For Each n In node.ChildNodes
            FillTree(n, nl)
        Next
    End Sub

    Private Function AddNodeToTree(ByVal node As System.Xml.XmlNode, ByVal parentnode As System.Windows.Forms.TreeNodeCollection) As System.Windows.Forms.TreeNodeCollection
        Dim nodeName As String = node.Name
        If Not node.Attributes Is Nothing Then
            Dim nodeAttrib As Xml.XmlAttribute
            For Each nodeAttrib In node.Attributes
                nodeName += " - " + nodeAttrib.InnerText
            Next
        End If
        Dim newTreeNode As Windows.Forms.TreeNode = CreateTreeNodeFromXmlNode(node)
        If newTreeNode Is Nothing Then Return parentnode
        ' With no parent collection, the node is built but never attached.
        If Not parentnode Is Nothing Then
            parentnode.Add(newTreeNode)
        End If
        Return newTreeNode.Nodes
    End Function

    Private Function CreateTreeNodeFromXmlNode(ByVal node As System.Xml.XmlNode) As System.Windows.Forms.TreeNode
        Dim dataNode As New Windows.Forms.TreeNode
        Dim text As String = node.Name
        If Not node.Attributes Is Nothing Then
            Dim nodeAttrib As Xml.XmlAttribute
            For Each nodeAttrib In node.Attributes
                ' A Name attribute, when present, replaces the element name as the label.
                If nodeAttrib.Name = "Name" Then
                    text = nodeAttrib.InnerText
                End If
            Next
        End If
        ' A Value element is labelled with its content: <Value>12</Value> becomes a node "12".
        If node.Name = "Value" AndAlso node.HasChildNodes Then
            dataNode = New Windows.Forms.TreeNode(node.FirstChild.InnerText)
        ElseIf node.HasChildNodes AndAlso node.FirstChild.Value IsNot Nothing Then
            dataNode = New Windows.Forms.TreeNode(text)
            Dim valueNode As New Windows.Forms.TreeNode(node.FirstChild.Value)
            dataNode.Nodes.Add(valueNode)
        ElseIf node.NodeType <> Xml.XmlNodeType.CDATA Then
            dataNode = New Windows.Forms.TreeNode(text)
        End If
        Return dataNode
    End Function

    Private Sub GetAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetAllButton.Click
        Try
            m_BusyForm.m_WeedsService = m_WeedsService
            m_BusyForm.Reset()
            ' The dialog shares this form's weeds service instance.
            m_BusyForm.ShowDialog()
        Catch ex As Exception
            ' Errors are logged to the application event log under "Names Sample App" before being
            ' shown.
            EventLog.WriteEntry("Names Sample App", ex.Message)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ViewLocalDBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewLocalDBButton.Click
        Dim fileLoc As String = ""
        Try
            ' The path comes from the "Local Database" appSettings key and is opened with the
            ' shell's default handler for that file type.
            fileLoc = System.Configuration.ConfigurationSettings.AppSettings.Get("Local Database")
            System.Diagnostics.Process.Start(fileLoc)
        Catch ex As Exception
            MsgBox("Failed to open acces database - " + fileLoc)
        End Try
    End Sub

End Class
