Imports System.Xml
Imports WeedsWebServiceSample.WeedsWebService

''' <summary>
''' Collect data from the website and store in DB.
''' </summary>
Public Class GetData
    Public Delegate Sub UpdateUICallback(ByVal currentCount As Integer, ByVal totalCount As Integer)
    Public Delegate Sub CompletedCallback()

    Public m_WeedsService As WeedsPublicWebService
    Public UpdateUI As UpdateUICallback
    Public Completed As CompletedCallback

    '----------------------------------------------------------------------------------------------------
    Public Sub Run()
        Dim newRecords As UpdateDB = New UpdateDB()
        Try
            Dim totalRows As Integer = m_WeedsService.SelectAllRecordsCount()
            Dim currentRowCount As Integer = 0
            newRecords.BeginTransaction()
            newRecords.ClearLocalDB()

            Dim recordDoc As XmlDocument = New XmlDocument()
            Dim rowCount As Integer = 1
            Dim xml As String
            'Repeat until we have retrieved all the records
            Do
                If UpdateUI IsNot Nothing Then
                    UpdateUI(currentRowCount, totalRows)
                End If
                xml = m_WeedsService.SelectAllRecords(rowCount).OuterXml
                If xml.Length > 0 Then
                    recordDoc.LoadXml(xml)
                    If Not (recordDoc Is Nothing) AndAlso Not (recordDoc.DocumentElement Is Nothing) Then
                        rowCount += 1
                        'the records are in the document element, with or without an xml header
                        currentRowCount += recordDoc.DocumentElement.ChildNodes.Count
                        newRecords.UpdateLocalDB(recordDoc)
                    End If
                End If
            Loop While Not (recordDoc Is Nothing) AndAlso Not (recordDoc.DocumentElement.ChildNodes.Count <= 0)
            newRecords.EndTransaction(True)
        Catch ex As Threading.ThreadAbortException
            'This exception can be ingored (thrown when thread is aborted)
            newRecords.EndTransaction(False)
        Catch ex As Exception
            newRecords.EndTransaction(False)
            EventLog.WriteEntry("Names Sample App", ex.Message)
            MsgBox(ex.Message)
        End Try

        If Completed IsNot Nothing Then
            Completed()
        End If

    End Sub

End Class
