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

        ' Value above Maximum throws ArgumentOutOfRangeException, so clamp first.
        If currentCount > ProgressBar.Maximum Then
            currentCount = ProgressBar.Maximum
        End If
        ProgressBar.Value = currentCount
        Update()
        Refresh()
        ' Pumps pending messages so a Cancel click can be handled while this runs on the UI
        ' thread.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Public Sub IsCompleted()
        Me.Close()
    End Sub

End Class
