Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.Management

''' <summary>
''' Checks and stores application licences by combining a local SQL Server Compact table named
''' license with HTTP POST requests to a licence server. Each server request sends the licence
''' string with a machine identifier built by getMachineName. VerifyLicence accepts a licence when
''' the server echoes that identifier back. ActivateLicence chains the steps VerifyLicence,
''' insertLicence, QueryRemainingDays, LoadLicenceDays and BindLicenceTable, then tells the main
''' window to reload. Results go into _licMap and into fields and controls of the main window, so
''' SetMainWindow must be called before any method that reaches the window.
''' </summary>
Public NotInheritable Class LicenceChecker
    ''' <summary>
    ''' Supplies the connection string and the value sent as User-Agent with the licence-server
    ''' requests.
    ''' </summary>
    Private _cnst As RecordViewModel
    ''' <summary>
    ''' Set only through SetMainWindow. insertLicence reads it directly and the other methods go
    ''' through GetMainWindow, so both need it set first.
    ''' </summary>
    Private mainWnd As WpfApplication1.MainWindow
    ''' <summary>
    ''' The constructor fixes this and nDaysFull at 2. GetRetryLimit returns this one and
    ''' GetGracePeriod returns nDaysFull.
    ''' </summary>
    Private nDaysTrial As Integer
    Private nDaysFull As Integer
    Private connStr As String
    ''' <summary>
    ''' Shared scratch field that each database method overwrites with its own SQL just before
    ''' running it.
    ''' </summary>
    Private sqlCmd As String
    ''' <summary>
    ''' Maps each licence string to its day count and is rebuilt by LoadLicenceDays. The trial
    ''' licence is stored as 1, and its real day count goes to the main window instead.
    ''' CountUsedLicences reads it by key.
    ''' </summary>
    Private _licMap As Dictionary(Of String, Integer)
    ''' <summary>
    ''' WithEvents is what lets workerCompleted bind through its Handles clause.
    ''' </summary>
    Private WithEvents bw1 As BackgroundWorker

    Sub New()
        _cnst = New RecordViewModel()
        ' This description string is the SQL Server Compact connection string used by every
        ' database method.
        connStr = _cnst.GetDescription()
        _licMap = New Dictionary(Of String, Integer)()
        bw1 = New BackgroundWorker()
        ' Attached once: every RunInBackground reuses the worker.
        AddHandler bw1.DoWork, AddressOf TestUrlReachable

        nDaysTrial = 2
        nDaysFull = 2
    End Sub


    ''' <summary>
    ''' Gets the external ip.
    ''' </summary>
    Public Function FetchServerText()
        ' This default is returned when the status description is not OK or when a WebException is
        ' caught.
        Dim ipExt As String = "1.1.1.1"
        Console.WriteLine("getExternalIp, process...")

        Try

            Dim request As WebRequest
            request = WebRequest.Create("http://www.licence-server.example/checkip/index.php")
            CType(request, HttpWebRequest).UserAgent = _cnst.GetHeader()
            ' A form-encoded POST whose body repeats the User-Agent value as a user-agent field,
            ' with a timeout of 10 000 ms.
            request.Method = "POST"
            request.Timeout = 10000

            Dim data As String
            data = "user-agent=" & _cnst.GetHeader()
            Dim byteArray() As Byte = Encoding.UTF8.GetBytes(data)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteArray.Length

            Dim os As System.IO.Stream
            ' The body must be written and the stream closed before GetResponse sends the request.
            os = request.GetRequestStream()
            os.Write(byteArray, 0, byteArray.Length)
            os.Close()

            Dim response As WebResponse = request.GetResponse()

            ' The body is read only when the status description is exactly OK; any other status
            ' leaves the default in place.
            If CType(response, HttpWebResponse).StatusDescription = "OK" Then
                os = response.GetResponseStream()
                Dim sr As StreamReader = New StreamReader(os)
                ipExt = sr.ReadToEnd()
                Console.WriteLine(ipExt)
                sr.Close()
                os.Close()
                response.Close()
            End If
        Catch ex As WebException
            Console.WriteLine(ex.Message)
        End Try

        Console.WriteLine("END getExternalIp, extIp: " & ipExt)

        Return ipExt
    End Function

    ''' <summary>
    ''' LoadLicenceMap
    ''' </summary>
    ''' <returns></returns>
    Public Function LoadLicenceDays()
        Console.WriteLine("LoadLicenceMap, start")
        ' Cleared first so that a repeated call, such as the one in ActivateLicence, starts empty;
        ' Dictionary.Add would throw on a key left over from an earlier run.
        _licMap.Clear()

        Dim nRes As Integer
        Dim ds As New DataSet

        Dim bExpired As Boolean = False

        ds = LoadLicenceRows()

        ' Column 1 of each row holds the licence string, and only that column is read.
        For Each row As DataRow In ds.Tables("licence").Rows
            Console.WriteLine("licence: " & row(1))
            Dim nDaysNo As Integer = QueryRemainingDays(row(1))
            Console.WriteLine("licence: " & row(1) & ", nDaysNo: " & nDaysNo)
            ' -1 from QueryRemainingDays means its request raised a WebException. A single such
            ' row makes the method return -1 after the loop, even if other rows succeeded.
            If nDaysNo = -1 Then
                bExpired = True
            Else
                ' The trial licence is counted as 1 whatever its day count, and the real count is
                ' written to the main window. Example: a server reply of 5 for trial gives
                ' trialDaysLeft = 5 and _licMap("trial") = 1.
                If (row(1) = "trial") Then
                    GetMainWindow().trial = True
                    GetMainWindow().trialDaysLeft = nDaysNo
                    _licMap.Add(row(1), 1)
                Else
                    ' A paid licence with 0 days (identifier mismatch, non-OK status or a zero
                    ' reply) is left out of the map and so adds nothing to the count.
                    If (nDaysNo > 0) Then
                        _licMap.Add(row(1), nDaysNo)
                    End If
                End If
            End If
        Next

        ' The result is the number of licences kept. Example: trial plus one paid licence with 12
        ' days gives 2.
        nRes = _licMap.Count
        Console.WriteLine("LoadLicenceMap: " & CStr(nRes))
        Console.WriteLine("LoadLicenceMap, end")

        If Not bExpired Then Return nRes
        Return -1

    End Function

    ''' <summary>
    ''' Posts the licence and the machine identifier. Returns True only when the trimmed reply
    ''' equals that identifier; otherwise it shows a message box and returns False.
    ''' </summary>
    Public Function VerifyLicence(licence)

        Dim bytes() As Byte
        Dim stream As System.IO.Stream
        Dim result As String
        ' The machine identifier, not an IP address, is sent in the IP field and compared with the
        ' reply.
        Dim strExtIp As String = getMachineName()
        Dim nRes As Integer = 0
        Dim errMsg As String

        Dim request As WebRequest
        Dim response As WebResponse

        request = WebRequest.Create("http://www.licence-server.example/appNoDate/checkIpLic.php")
        CType(request, HttpWebRequest).UserAgent = _cnst.GetHeader()
        request.Method = "POST"

        errMsg = "licence=" & licence & "&IP=" & strExtIp

        bytes = Encoding.UTF8.GetBytes(errMsg)
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = bytes.Length

        stream = request.GetRequestStream()
        stream.Write(bytes, 0, bytes.Length)
        stream.Close()

        response = request.GetResponse()

        If CType(response, HttpWebResponse).StatusDescription = "OK" Then
            stream = response.GetResponseStream()
            Dim st As StreamReader = New StreamReader(stream)

            result = st.ReadToEnd

            Console.WriteLine(result)

            st.Close()
            stream.Close()
            response.Close()

            ' Example: identifier X with a reply of X followed by a line break trims to X, so the
            ' licence is accepted.
            If (result.Trim() = strExtIp) Then
                Return True
            Else
                MsgBox("Sorry, your current licence is not valid for this Ip address; please contact TwittMan to renew it.")
                Return False
            End If

        Else
            MsgBox("Sorry, we are not able to contact the Licencing server just now, please try again later.")
            Return False
        End If

    End Function

    ''' <summary>
    ''' Order matters. The licence is stored locally only after the server accepts it, and the map
    ''' and list view are rebuilt after the insert so they include the new row. The value from
    ''' QueryRemainingDays is not used here.
    ''' </summary>
    Public Sub ActivateLicence(licence As String)

        If VerifyLicence(licence) Then
            insertLicence(licence)
            QueryRemainingDays(licence)
            LoadLicenceDays()
            BindLicenceTable()

            GetMainWindow().loadDefaultFromPopup()

        End If


    End Sub

    ''' <summary>
    ''' Sets the wait cursor, asks the server to accept the trial licence for this machine and then
    ''' stores it. On success it reloads the window and restores the arrow cursor.
    ''' </summary>
    Public Function StartValidation()

        GetMainWindow().Cursor = System.Windows.Input.Cursors.Wait

        If VerifyLicence("trial") Then
            If insertLicence("trial") Then
                GetMainWindow().loadDefaultFromPopup()
                GetMainWindow().Cursor = System.Windows.Input.Cursors.Arrow
                Return True
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reloads every license row into a DataSet table named lic and binds its default view to the
    ''' main window's licence list view.
    ''' </summary>
    Public Sub BindLicenceTable()

        Dim da As New SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(connStr)

        sqlCmd = "SELECT * FROM license"

        ' The connection is opened outside the Try, and the Finally closes it whether or not Fill
        ' throws.
        con.Open()

        Dim ds As New DataSet
        Try
            da.SelectCommand = New SqlCeCommand(sqlCmd, con)
            da.Fill(ds, "lic")

        Catch ex As Exception
            Console.WriteLine("Error: " & ex.ToString())
        Finally
            con.Close()
        End Try

        GetMainWindow().licencesLV.DataContext = ds.Tables("lic").DefaultView

    End Sub

    ''' <summary>
    ''' Builds the identifier sent to the server. It uses the WMI processor names joined by commas;
    ''' if there are none, the concatenated MAC addresses; and if those are empty too, the machine
    ''' name.
    ''' </summary>
    Private Function getMachineName() As String
        Dim objOS As Object
        Dim objOSes As Object
        Dim strTemp As String = String.Empty

        Try
            ' Any failure of the late-bound WMI query is swallowed and leaves strTemp empty, which
            ' leads to the MAC fallback.
            objOS = GetObject("winmgmts://.../root/cimv2")
            objOSes = objOS.ExecQuery("SELECT * FROM Win32_Processor")
            Dim objLocalOS As Object

            For Each objLocalOS In objOSes
                strTemp &= ", " & objLocalOS.Name
            Next

        Catch ex As Exception

        End Try

        strTemp = strTemp.Trim()
        If strTemp.Length > 0 Then
            ' Each name was prefixed with ", ", so Substring(2) drops the first separator.
            ' Example: processors A and B give ", A, B" and then "A, B".
            strTemp = strTemp.Substring(2)
        Else
            strTemp = getMacAddress()
            strTemp = strTemp.Trim()
            If strTemp.Length = 0 Then
                strTemp = System.Environment.MachineName
            End If
        End If
        Return strTemp.Trim()

    End Function

    ''' <summary>
    ''' Concatenates the MacAddress value of every network adapter configuration with no separator.
    ''' Adapters whose value is Nothing add nothing to the string.
    ''' </summary>
    Private Function getMacAddress()

        Dim fMacAddress As String
        Dim objMO As New ManagementObject
        Dim moc As ManagementObjectCollection

        Dim oMS As New ManagementObjectSearcher("Select * From Win32_NetworkAdapterConfiguration")
        moc = oMS.Get
        fMacAddress = String.Empty

        For Each objMO In moc
            fMacAddress &= objMO("MacAddress")
        Next

        oMS.Dispose()
        oMS = Nothing

        objMO.Dispose()
        objMO = Nothing

        Return fMacAddress
    End Function

    ''' <summary>
    ''' Uses the same pattern over disk drive serial numbers. A drive whose SerialNumber is null
    ''' makes ToString throw, and the empty Catch skips that drive.
    ''' </summary>
    Private Function getHddSerialNumber()

        Dim fSerialNumber As String
        Dim objMO As New ManagementObject
        Dim moc As ManagementObjectCollection

        Dim oMS As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        moc = oMS.Get
        fSerialNumber = String.Empty

        For Each objMO In moc
            Try
                fSerialNumber += objMO("SerialNumber").ToString()
            Catch ex As Exception

            End Try
        Next

        oMS.Dispose()
        oMS = Nothing

        objMO.Dispose()
        objMO = Nothing

        Return fSerialNumber

    End Function


    ''' <summary>
    ''' Checks the licence.
    ''' </summary>
    ''' <param name="strLic">The string lic.</param>
    Public Function QueryRemainingDays(strLic As String)

        ' For trial, the days left are the server reply parsed as an integer. For any other
        ' licence, the reply must first equal the machine identifier, and then QueryTrialDays
        ' fetches the count. Returns 0 on a non-OK status or an identifier mismatch, and -1 on a
        ' WebException, which LoadLicenceDays treats as expired.
        Console.WriteLine("checkLicence start...")

        Dim bHasErrors As Boolean
        Dim nRes As Integer = 0
        bHasErrors = False

        Try
            Dim bytes() As Byte
            Dim stream As System.IO.Stream
            Dim errMsg As String

            Dim request As WebRequest
            Dim response As WebResponse

            Dim strExtIp As String = getMachineName()

            request = WebRequest.Create("http://licence-server.example/appNoDate/getLicInfo.php")
            CType(request, HttpWebRequest).UserAgent = _cnst.GetHeader()
            request.Method = "POST"
            request.Timeout = 10000

            errMsg = "licence=" & strLic & "&IP=" & strExtIp
            bytes = Encoding.UTF8.GetBytes(errMsg)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = bytes.Length

            stream = request.GetRequestStream()
            stream.Write(bytes, 0, bytes.Length)
            stream.Close()

            response = request.GetResponse()

            If CType(response, HttpWebResponse).StatusDescription = "OK" Then
                stream = response.GetResponseStream()
                Dim st As StreamReader = New StreamReader(stream)
                Dim result As String = st.ReadToEnd

                Console.WriteLine("checkLicence, result: " & result)
                st.Close()
                stream.Close()
                response.Close()

                If strLic <> "trial" Then

                    ' check ip matches lic
                    If (result.Trim() = strExtIp) Then
                        nRes = QueryTrialDays(strLic)
                    Else
                        MsgBox("Sorry, your current licence is not valid for this Ip address; please contact TwittMan to renew it.")
                        nRes = 0
                    End If
                Else
                    ' Example: a reply of 14 gives 14 days.
                    nRes = CInt(result) ' number of days
                End If
            Else
                MsgBox("Sorry, we are not able to contact the Licencing server just now, please try again later.")
            End If

        Catch ex As WebException
            Console.WriteLine(ex.Message)
            bHasErrors = True
            nRes = -1
        End Try

        Console.WriteLine("checkLicence end")

        Return nRes

    End Function

    ''' <summary>
    ''' Posts the same licence and identifier fields to getLicInfo and reads the reply as a day
    ''' count. A positive value is returned; otherwise the result is 0 and a message box is shown. A
    ''' logged WebException also gives 0.
    ''' </summary>
    Public Function QueryTrialDays(ByVal strLic As String)

        Dim nRes As Integer = 0
        Dim strExtIp As String = getMachineName()

        Try
            Dim bytes() As Byte
            Dim stream As System.IO.Stream
            Dim result As String

            Dim request As WebRequest
            Dim response As WebResponse

            request = WebRequest.Create("http://www.licence-server.example/appNoDate/getLicInfo.php")
            CType(request, HttpWebRequest).UserAgent = _cnst.GetHeader()
            request.Method = "POST"

            result = "licence=" & strLic & "&IP=" & strExtIp
            bytes = Encoding.UTF8.GetBytes(result)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = bytes.Length

            stream = request.GetRequestStream()
            stream.Write(bytes, 0, bytes.Length)
            stream.Close()

            response = request.GetResponse()

            If CType(response, HttpWebResponse).StatusDescription = "OK" Then
                stream = response.GetResponseStream()
                Dim st As StreamReader = New StreamReader(stream)
                result = st.ReadToEnd()
                Console.WriteLine(result)
                ' The trimmed text is checked as a Double. Example: " 7 " is greater than 0, so
                ' CInt gives 7. A reply of "0" shows the message and keeps 0.
                If (CDbl(result.Trim()) > 0) Then
                    nRes = CInt(result)
                Else
                    MsgBox("Sorry, your current licence is not valid for this Ip address; please contact TwittMan to renew it.")
                End If

                st.Close()
                stream.Close()
                response.Close()
            Else
                MsgBox("Sorry, we are not able to contact the Licencing server just now, please try again later.")
            End If

        Catch ex As WebException
            Console.WriteLine(ex.Message)
        End Try

        Return nRes

    End Function

    ''' <summary>
    ''' Returns the days for a licence in _licMap minus the number of local rows with that string.
    ''' Example: a map value of 5 and 2 rows gives 3. LoadLicenceDays must have added the key first,
    ''' because the Dictionary indexer throws KeyNotFoundException for a missing key.
    ''' </summary>
    Public Function CountUsedLicences(ByVal licence As String)

        Dim da As New SqlCeDataAdapter
        Dim nbrDays, nCount As Integer
        Dim con As SqlCeConnection = New SqlCeConnection(connStr)

        sqlCmd = "SELECT * FROM license where license=@license"

        con.Open()

        Dim ds As New DataSet
        Try
            da.SelectCommand = New SqlCeCommand(sqlCmd, con)
            ' The value is passed as a parameter, and a null licence is sent as an empty string.
            da.SelectCommand.Parameters.AddWithValue("@license", If(licence, String.Empty))
            da.Fill(ds, "license")
        Catch ex As Exception
            Console.WriteLine("Error: " & ex.ToString())
        Finally
        End Try
        con.Close()

        nCount = ds.Tables("license").Rows.Count
        nbrDays = _licMap(licence) - nCount

        Return nbrDays

    End Function

    ''' <summary>
    ''' Returns every license row in a DataSet table named licence, which LoadLicenceDays iterates.
    ''' A query error is logged rather than thrown.
    ''' </summary>
    Public Function LoadLicenceRows()

        Dim da As New SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(connStr)

        sqlCmd = "SELECT * FROM license"

        con.Open()

        Dim ds As New DataSet
        Try
            da.SelectCommand = New SqlCeCommand(sqlCmd, con)
            da.Fill(ds, "licence")

        Catch ex As Exception
            Console.WriteLine("Error: " & ex.ToString())
        Finally
        End Try
        con.Close()

        Return ds

    End Function

    ''' <summary>
    ''' Inserts the licence.
    ''' </summary>
    ''' <param name="strLicence">The string licence.</param>
    Private Function insertLicence(ByVal strLicence As String)

        ' Stores a licence locally and always returns True. For a non-trial licence, it first
        ' removes any trial row, every deleted_tweets row and the window's trial flag. The licence
        ' is then inserted only if no row with the same string exists.
        Dim daLic As New SqlCeDataAdapter
        Dim conLic As SqlCeConnection = New SqlCeConnection(connStr)
        Dim ds As DataSet

        If strLicence <> "trial" Then
            sqlCmd = "SELECT * FROM license where license='trial'"

            conLic.Open()

            Dim licenceDs As New DataSet
            Try

                daLic.SelectCommand = New SqlCeCommand(sqlCmd, conLic)
                daLic.Fill(licenceDs, "trial")

            Catch ex As Exception
                Console.WriteLine("Error: " & ex.ToString())
            Finally
            End Try
            conLic.Close()

            ' These deletes run only when a trial row exists, so activating a second paid licence
            ' leaves deleted_tweets untouched.
            If licenceDs.Tables("trial").Rows.Count > 0 Then
                sqlCmd = "DELETE FROM license WHERE license ='trial'"
                conLic.Open()
                Try
                    daLic.DeleteCommand = New SqlCeCommand(sqlCmd, conLic)
                    daLic.DeleteCommand.ExecuteNonQuery()
                    Console.WriteLine("delete was successful.")
                Catch ex As Exception
                    Console.WriteLine("Error: " & ex.ToString())
                Finally
                End Try
                conLic.Close()

                sqlCmd = "DELETE  FROM deleted_tweets"
                conLic.Open()
                Try
                    daLic.DeleteCommand = New SqlCeCommand(sqlCmd, conLic)
                    daLic.DeleteCommand.ExecuteNonQuery()
                    Console.WriteLine("delete was successful.")
                Catch ex As Exception
                    Console.WriteLine("Error: " & ex.ToString())
                Finally
                End Try
                conLic.Close()

                GetMainWindow().trial = False

            End If

        End If

        sqlCmd = "SELECT * FROM license where license=@license"
        conLic.Open()
        ds = New DataSet
        Try

            daLic.SelectCommand = New SqlCeCommand(sqlCmd, conLic)
            daLic.SelectCommand.Parameters.AddWithValue("@license", If(strLicence, String.Empty))
            daLic.Fill(ds, "license")

        Catch ex As Exception
            Console.WriteLine("Error: " & ex.ToString())
        Finally
        End Try

        conLic.Close()

        ' check if the licence is not already in the table
        If (ds.Tables("license").Rows.Count = 0) Then
            sqlCmd = "INSERT INTO license (license)" &
                        " VALUES(@license)"
            Try
                conLic.Open()
                daLic.InsertCommand = New SqlCeCommand(sqlCmd, conLic)
                daLic.InsertCommand.Parameters.AddWithValue("@license", If(strLicence, String.Empty))
                daLic.InsertCommand.ExecuteNonQuery()
                Console.WriteLine("record was saved.")
                ' The list view refresh runs only after a successful insert, inside the same Try.
                mainWnd.fillLicenceLV()
            Catch ex As Exception
                Console.WriteLine("Error: " & ex.ToString())
            Finally
                conLic.Close()
            End Try
        End If

        ' The input box is cleared on every call, including when the licence was already stored.
        mainWnd.addLiceceTbox.Text = String.Empty

        Return True

    End Function

    ''' <summary>
    ''' Returns Nothing until SetMainWindow has been called.
    ''' </summary>
    Public Function GetMainWindow() As WpfApplication1.MainWindow
        Return mainWnd
    End Function

    Public Sub SetMainWindow(ByVal value As WpfApplication1.MainWindow)
        mainWnd = value
    End Sub

    Public Function GetGracePeriod() As Integer
        Return nDaysFull
    End Function

    Public Function GetRetryLimit() As Integer
        Return nDaysTrial
    End Function

    ''' <summary>
    ''' Runs after TestUrlReachable. It passes the Boolean placed in e.Result to loadDefault and
    ''' restores the cursor that RunInBackground set.
    ''' </summary>
    Private Sub workerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw1.RunWorkerCompleted
        GetMainWindow().Cursor = System.Windows.Input.Cursors.Arrow
        GetMainWindow().loadDefault(e.Result)
    End Sub

    ''' <summary>
    ''' Starts the worker with the given string as its argument. If the worker is busy, nothing
    ''' starts, but the wait cursor is still set.
    ''' </summary>
    Public Function RunInBackground(licence As String)

        GetMainWindow().Cursor = System.Windows.Input.Cursors.Wait

        If (Not (bw1.IsBusy)) Then
            bw1.RunWorkerAsync(licence)
        End If


    End Function

    ''' <summary>
    ''' The DoWork handler attached in the constructor uses e.Argument as the request address.
    ''' e.Result becomes True only if a response arrives within 10 000 ms, and False on any
    ''' exception; the Boolean return value is not read by the worker.
    ''' </summary>
    Public Function TestUrlReachable(sender As Object, e As DoWorkEventArgs) As Boolean

        Dim request As WebRequest = WebRequest.Create(e.Argument)
        request.Timeout = 10000

        Dim response As WebResponse

        Try
            response = request.GetResponse()
            response.Close()
            e.Result = True
        Catch ex As Exception
            e.Result = False
        End Try

    End Function

    ''' <summary>
    ''' Applies the same rule as TestUrlReachable: e.Result is True when GetResponse returns within
    ''' 10 000 ms and False on any exception.
    ''' </summary>
    Public Function ProbeAddress(sender As Object, e As DoWorkEventArgs) As Boolean

        Dim request As WebRequest = WebRequest.Create(e.Argument)
        request.Timeout = 10000

        Dim response As WebResponse

        Try
            response = request.GetResponse()
            response.Close()
            e.Result = True
        Catch ex As Exception
            e.Result = False
        End Try

    End Function

End Class
