' A progress dialog that runs GetData.Run on a worker thread and closes when the worker reports
' completion or the user cancels. The button's text doubles as state: "Start" launches the worker,
' and any other text cancels it.
Partial Public Class BusyForm

    Public m_WeedsService As WeedsWebService.WeedsPublicWebService
    Private m_DoWork As New GetData
    Private m_WorkThread As System.Threading.Thread

    Public Sub New()
        InitializeComponent()
        AddHandler CncButton.Click, AddressOf CncButton_Click
    End Sub

    Public Sub Reset()
        ProgressBar.Maximum = 100
        ProgressBar.Value = 0
        CncButton.Text = "Start"
        Label1.Visible = False
    End Sub

    Public Sub UpdateUI(ByVal currentCount As Integer, ByVal totalCount As Integer)

        ProgressBar.Maximum = totalCount

        ' ProgressBar throws if Value exceeds Maximum, so a count of 120 against a total of 100 is
        ' shown as 100.
        If currentCount > ProgressBar.Maximum Then
            currentCount = ProgressBar.Maximum
        End If
        ProgressBar.Value = currentCount
        Update()
        Refresh()
        ' Pumping messages here lets the Cancel click be handled while updates arrive.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Public Sub IsCompleted()
        Me.Close()
    End Sub

    Private Sub CncButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CncButton.Text = "Start" Then
            ' The worker reports through Invoke, so UpdateUI and IsCompleted run on this thread.
            m_DoWork.m_WeedsService = m_WeedsService
            m_DoWork.UpdateUI = Sub(currentCount, totalCount) Invoke(New GetData.UpdateUICallback(AddressOf UpdateUI), currentCount, totalCount)
            m_DoWork.Completed = Sub() Invoke(New GetData.CompletedCallback(AddressOf IsCompleted))
            m_WorkThread = New System.Threading.Thread(AddressOf m_DoWork.Run)
            m_WorkThread.Start()
            ' Changing the text routes the next click to the cancel branch.
            CncButton.Text = "Cancel"
        Else
            Label1.Visible = True
            Refresh()
            ' GetData.Run rolls back on the abort. Messages are pumped while it ends, so an Invoke
            ' it has pending cannot deadlock against this wait.
            m_WorkThread.Abort()
            Do While Not m_WorkThread.Join(10)
                System.Windows.Forms.Application.DoEvents()
            Loop
            ' The form closes only after the worker thread has ended.
            Me.Close()
        End If
    End Sub

End Class
