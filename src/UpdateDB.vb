Imports System.IO
Imports System.Xml
Imports System.Data.OleDb
Imports WeedsWebServiceSample.WeedsWebService

Public Class UpdateDB
    Inherits System.Windows.Forms.Form
    Private m_NewRecords As XmlDocument
    Private m_LastUpdate As Date = Nothing
    Public m_ConnStr As String
    Public m_Connection As System.Data.OleDb.OleDbConnection
    Public m_Transaction As OleDb.OleDbTransaction
    Private m_DBFile As String

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        m_DBFile = System.Configuration.ConfigurationSettings.AppSettings.Get("Local Database")
        m_ConnStr = "Provider=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Data Source=" + m_DBFile + _
            ";Mode=Share Deny None;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;" + _
            "Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;" & _
            "Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"

    End Sub


    Public Property WeedsService() As WeedsPublicWebService
        Get
            Return m_WeedsService
        End Get
        Set(ByVal Value As WeedsPublicWebService)
            m_WeedsService = Value
        End Set
    End Property
    Private m_WeedsService As WeedsPublicWebService

    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Dim bSuccess As Boolean = False

        Cursor.Current = Cursors.WaitCursor
        Try
            bSuccess = UpdateLocalDB(m_NewRecords)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor.Current = Cursors.Arrow

        If bSuccess Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

#Region "DB"

    'Transctions can be nested and are atomic over one or more local DBs.
    'Always call BeginTransaction() before any DB write calls!
    Public Sub BeginTransaction()
        m_Connection = New OleDbConnection(m_ConnStr)
        m_Connection.Open()
        m_Transaction = m_Connection.BeginTransaction()
    End Sub

    Public Sub EndTransaction(ByVal commit As Boolean)
        'Nothing to end when no transaction was begun (e.g. the service was not reached first)
        If m_Transaction Is Nothing Then Return
        If commit Then
            m_Transaction.Commit()
        Else
            m_Transaction.Rollback()
        End If
        m_Connection.Close()
    End Sub

    Public Sub ClearLocalDB()
        Dim cmd As New OleDbCommand("delete * from tblAttribute")
        cmd.Transaction = m_Transaction
        cmd.Connection = m_Connection
        cmd.ExecuteNonQuery()

        cmd = New OleDbCommand("delete * from tblName")
        cmd.Transaction = m_Transaction
        cmd.Connection = m_Connection
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Register new names in the local DB.
    ''' </summary>
    ''' <param name="records">New records in xml format
    '''     <document>
    '''         <result>
    '''         </result>
    '''     </document>
    ''' </param>
    Public Function UpdateLocalDB(ByVal records As XmlDocument) As Boolean

        Dim bSuccess As Boolean
        Dim numRowsAdded As Integer = 0
        Dim nameRecord As XmlNode
        Dim cmd As OleDbCommand

        bSuccess = False        'Only return true if the update was completed

        If records IsNot Nothing Then
            For Each nameRecord In records.DocumentElement.ChildNodes
                Dim sqlStr As String
                'Insert into tblName
                sqlStr = "insert into tblname(NameLSID, NameFull, NameVernaculars) values(?, ?, ?)"

                'Create a command and execute this insert 
                'and then call InsertAttribute below for each attribute
                cmd = New OleDbCommand(sqlStr)
                cmd.Parameters.AddWithValue("NameLSID", nameRecord.SelectSingleNode("NameLSID").InnerText)
                cmd.Parameters.AddWithValue("NameFull", nameRecord.Attributes("FullName").InnerText)
                cmd.Parameters.AddWithValue("NameVernaculars", nameRecord.SelectSingleNode("VernacularNames").InnerText)
                cmd.Connection = m_Connection
                cmd.Transaction = m_Transaction
                cmd.ExecuteNonQuery()

                'Insert each attribute into the tblAttribute
                InsertAttributes(nameRecord)

                numRowsAdded += 1

            Next
        End If

        bSuccess = True

        Return bSuccess
    End Function

    'INput nodes as tblname record
    Private Sub InsertAttributes(ByVal nameNode As XmlNode)
        Dim sqlStr As String
        Dim attribs As XmlNode = nameNode.SelectSingleNode("Attributes")
        Dim attributeNode As XmlNode
        Dim cmd As OleDbCommand
        Dim val As String, attributeName As String, metadataAttrib As XmlNode

        For Each attributeNode In attribs.ChildNodes
            attributeName = attributeNode.Attributes("Name").InnerText
            val = ""
            If attributeNode.Name = "WeedAttribute" Then
                'This attribute node has a value directly inside it.
                val = attributeNode.InnerText
            Else
                'THe case of a metadata attrubte node - FOr each child do 
                For Each metadataAttrib In attributeNode.ChildNodes
                    If val.Length > 0 Then
                        val += ", "       'Separate attribute values
                    End If
                    val += metadataAttrib.InnerText
                Next
            End If

            'Limit attribute length to 255 (max size in DB)
            If val.Length > 255 Then
                val = val.Substring(0, 255)
            End If

            sqlStr = "insert into tblAttribute(AttributeNameFK, AttributeName, AttributeValues) values(?, ?, ?)"

            cmd = New OleDbCommand(sqlStr)
            cmd.Parameters.AddWithValue("AttributeNameFK", nameNode.SelectSingleNode("NameLSID").InnerText)
            cmd.Parameters.AddWithValue("AttributeName", attributeName)
            cmd.Parameters.AddWithValue("AttributeValues", val)
            cmd.Connection = m_Connection
            cmd.Transaction = m_Transaction
            cmd.ExecuteNonQuery()


        Next

    End Sub

#End Region

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub UpdateDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Take the current database that the web service is using
        Try
            ' Description: The file that the WeedsWebService is using.
            m_DBFile = System.Configuration.ConfigurationSettings.AppSettings.Get("Local Database")
            m_ConnStr = "Provider=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Data Source=" + m_DBFile + _
                ";Mode=Share Deny None;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;" + _
                "Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;" & _
                "Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#Region "User Interface"

    Private Sub ChangeDBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDBButton.Click
        'Allow the user to select a database that they want to switch to.
        Try
            Dim fileDialog As OpenFileDialog = New OpenFileDialog()
            fileDialog.InitialDirectory = Path.GetDirectoryName(m_DBFile)

            If fileDialog.ShowDialog() = DialogResult.OK Then
                'Change the local DB
                m_DBFile = fileDialog.FileName

                'change the connection string used by this form
                m_ConnStr = "Provider=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Data Source=" + m_DBFile + _
                    ";Mode=Share Deny None;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;" + _
                    "Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;" & _
                    "Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region


End Class
