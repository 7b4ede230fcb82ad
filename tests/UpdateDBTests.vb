Imports System.Xml

''' <summary>
''' The local database writer, called as GetData calls it.
''' </summary>
<Collection("stub services")>
Public Class UpdateDBTests

    Private Shared ReadOnly LongValue As String = New String("x"c, 300)

    Private Shared Function Records() As XmlDocument
        Dim document As New XmlDocument
        document.LoadXml("<document>" +
                         "<Name FullName=""Weed one""><NameLSID>lsid:1</NameLSID><VernacularNames>first</VernacularNames><Attributes>" +
                         "<WeedAttribute Name=""Growth form"">Herb</WeedAttribute>" +
                         "<MetadataAttribute Name=""Habitat""><Value>pasture</Value><Value>roadsides</Value></MetadataAttribute>" +
                         "</Attributes></Name>" +
                         "<Name FullName=""Weed two""><NameLSID>lsid:2</NameLSID><VernacularNames>second</VernacularNames><Attributes>" +
                         "<WeedAttribute Name=""Notes"">" + LongValue + "</WeedAttribute>" +
                         "</Attributes></Name>" +
                         "</document>")
        Return document
    End Function

    Private Shared Sub Write(ByVal commit As Boolean)
        Dim writer As New UpdateDB
        writer.BeginTransaction()
        writer.ClearLocalDB()
        writer.UpdateLocalDB(Records())
        writer.EndTransaction(commit)
    End Sub

    <Fact>
    Public Sub CommittedRecordsAreInBothTables()
        Write(True)
        Assert.Equal("lsid:1|Weed one|first" + Environment.NewLine + "lsid:2|Weed two|second", Query("select * from tblName order by NameLSID"))
        Assert.Equal("lsid:1|Growth form|Herb" + Environment.NewLine +
                     "lsid:1|Habitat|pasture, roadsides" + Environment.NewLine +
                     "lsid:2|Notes|" + LongValue.Substring(0, 255),
                     Query("select * from tblAttribute order by AttributeNameFK, AttributeName"))
    End Sub

    <Fact>
    Public Sub ClearLocalDBEmptiesBothTablesAndARollbackUndoesIt()
        Write(True)
        Dim writer As New UpdateDB
        writer.BeginTransaction()
        writer.ClearLocalDB()
        writer.EndTransaction(False)
        Assert.Equal("2 3", RowCounts())

        writer.BeginTransaction()
        writer.ClearLocalDB()
        writer.EndTransaction(True)
        Assert.Equal("0 0", RowCounts())
    End Sub

    <Fact>
    Public Sub GetAllWeedDataWithTheServiceDownShowsTheErrorAndKeepsTheDatabase()
        ' Run as the Get Data dialog runs it, but on this thread, against a port nothing serves.
        Dim tables As String = RowCounts()
        Dim completed As Boolean = False
        Dim work As New GetData With {.m_WeedsService = New WeedsWebService.WeedsPublicWebService With {.Url = "http://localhost:1/WeedsWebService/WeedsWebService.asmx"}, .Completed = Sub() completed = True}
        Assert.Single(MessagesShownBy(AddressOf work.Run))
        Assert.True(completed)
        Assert.Equal(tables, RowCounts())
    End Sub

End Class
