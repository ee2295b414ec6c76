Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Windows
Imports System.Windows.Forms

Class updatePopupWindow
    Private _updateType As String
    Private viewModel As New RecordViewModel

    ''' <summary>
    ''' The fetch runs synchronously here, so constructing the window blocks until the request
    ''' completes or fails.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        GetAnnouncments()

    End Sub

    Private Sub GetAnnouncments()
        Try
            ' Create a request for the announcements page.
            Dim request As WebRequest = WebRequest.Create("http://updates.example/tguserinfo/get_announce.php")

            ' The cast holds because an http URL makes WebRequest.Create return an HttpWebRequest.
            DirectCast(request, HttpWebRequest).UserAgent = "tGlite/1.0"

            ' Set the Method property of the request.
            request.Method = "GET"
            Dim response As WebResponse
            Dim responseFromServer As String = String.Empty
            Dim dataStream As Stream
            request.ContentType = "text/html"


            ' Get the original response.
            response = request.GetResponse

            Try
                ' Get the stream containing all content returned by the requested server.
                If DirectCast(response, HttpWebResponse).StatusDescription = "OK" Then
                    ' Reached only when the status description is exactly "OK"; otherwise the text box
                    ' keeps its empty text.
                    dataStream = response.GetResponseStream

                    ' Open the stream using a StreamReader for easy access.
                    Dim reader As New StreamReader(dataStream)

                    ' Read the content fully up to the end.
                    responseFromServer = reader.ReadToEnd()
                    UpdatePopupTextBox.Text = responseFromServer

                    ' Cleanup the streams; the Finally closes the response.
                    reader.Close()
                    dataStream.Close()
                End If
            Finally
                ' The response is closed, and its stream with it, whatever its status or a failed read.
                response.Close()
            End Try

        Catch exc As WebException
            ' A failed request leaves the text box empty; exceptions of any other type escape the
            ' constructor.
            Console.WriteLine(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Setting Owner first lets WindowStartupLocation="CenterOwner" center the popup on the caller.
    ''' </summary>
    Public Sub Show(ByVal Caller As Window)
        Me.Owner = Caller
        MyBase.Show()
    End Sub

    Public Property UpdateType() As String
        Get
            Return _updateType
        End Get
        Set(value As String)
            _updateType = value
            ' Only "F" shows the label, and setting any other value later never hides it again.
            If value = "F" Then
                CriticalInfoLabel.Visibility = Windows.Visibility.Visible
            End If
        End Set
    End Property

    Private Sub downloadupdateBtn_Click(sender As Object, e As RoutedEventArgs) Handles DownloadUpdateButton.Click
        Process.Start("http://www.updates.example/tGLite")
    End Sub

    Private Sub noupdateBtn_Click(sender As Object, e As RoutedEventArgs)
        Me.Close()
    End Sub

End Class
