Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.Sockets

Module modUtils

    ''' <summary>
    ''' Sits beside the executable rather than under the per-user data folder used for logs.
    ''' </summary>
    Friend TempFolder As Object = Application.StartupPath & "\temp"

    ''' <summary>
    ''' Set at module start-up, and GetAppDataFolder creates the data folder as a side effect, so
    ''' the first log write only has to create "logs".
    ''' </summary>
    Friend logFolder As String = GetAppDataFolder() & "\logs"

    Private Const SW_MINIMIZE As Integer = 6

    ''' <summary>
    ''' With no name given it looks for PALServer.exe; the result comes from a snapshot taken at
    ''' call time.
    ''' </summary>
    Friend Function IsRunning(Optional serverExecutableName As String = Nothing) As Boolean
        If serverExecutableName = Nothing Then
            serverExecutableName = "PALServer.exe"
        End If

        ' Get a list of running processes
        Dim processes As Process() = Process.GetProcesses()

        ' Check if the server process is running
        Dim isServerRunning As Boolean = False

        ' Process.ProcessName has no extension, so ".exe" is removed before comparing.
        serverExecutableName = serverExecutableName.Replace(".exe", "")

        For Each process As Process In processes
            If process.ProcessName = serverExecutableName Then
                isServerRunning = True
                Exit For
            End If
        Next

        ' Pumps pending UI messages, as this may be polled from the UI thread.
        Application.DoEvents()
        Return isServerRunning
    End Function

    Friend Sub LogException(ex As Exception)
        Dim eSummary As String = ""
        eSummary = "----------------------------------" & vbCrLf
        eSummary &= "Current Time: " & Now & vbCrLf
        eSummary &= "Thrown by: " & ex.TargetSite.ToString & vbCrLf

        Try
            ' Frame 1 is the caller of LogException; the Try keeps a failure here from stopping
            ' the rest of the log entry.
            Dim sf As StackFrame = New StackFrame(1)
            eSummary &= "Method: " & sf.GetMethod().ReflectedType.Name & "." & sf.GetMethod().Name & vbCrLf
        Catch caughtEx As Exception
            'Staying out of the exception handler in case this is what caused the problem to begin with.
        End Try

        eSummary &= "Message: " & ex.Message & vbCrLf
        eSummary &= "Stack Trace:" & vbCrLf & ex.StackTrace & vbCrLf
        eSummary &= "----------------------------------" & vbCrLf

        ' Goes to the on-screen log, the daily file and the debug output.
        GameLog(eSummary)
        Debug.WriteLine(eSummary)
    End Sub

    ''' <summary>
    ''' Writes to frmMain.txtPALALogs, so it must run on the UI thread that owns that control.
    ''' </summary>
    Friend Sub GameLog(Content As String, Optional showWindow As Boolean = False, Optional errorObject As Exception = Nothing)
        Dim timeStamp As String

        ' Only the on-screen line gets the timestamp; the file receives Content as passed.
        timeStamp = Date.UtcNow.ToLocalTime.ToString
        frmMain.txtPALALogs.Text = frmMain.txtPALALogs.Text & timeStamp & " - " & Content & vbCrLf
        WriteToLogFile(Content)

        If showWindow = True Then
            ' Show the error to the user.
            MsgBox(Content)
        End If
    End Sub

    ''' <summary>
    ''' An empty prefix becomes "PALA_", so the default file name is "PALA__pal_yyyyMMdd.txt", with
    ''' two underscores, giving one file per local day.
    ''' </summary>
    Friend Sub WriteToLogFile(logtext As String, Optional logName As String = "PALA", Optional filePrefix As String = "")
        If filePrefix = "" Then
            filePrefix = "PALA_"
        End If

        Dim actualLogName As String = ""

        ' Only "PALA" maps to a path; any other name leaves the path empty, so the write fails and
        ' is reported only to the debug output.
        Select Case logName
            Case "PALA"
                If Not Directory.Exists(logFolder) Then Directory.CreateDirectory(logFolder)

                actualLogName = String.Format(logFolder & "\" & filePrefix & "_pal_{0}.txt", System.DateTime.Today.ToString("yyyyMMdd"))
        End Select

        Try

            If Not File.Exists(actualLogName) Then
                Dim sw As FileStream = File.Create(actualLogName)
                sw.Close()
            End If

            ' Makes sure each entry ends on its own line in the file.
            If Not logtext.EndsWith(Environment.NewLine) Then
                logtext = logtext & Environment.NewLine
            End If


            File.AppendAllText(actualLogName, logtext)

        Catch e As Exception
            If Not Directory.Exists(logFolder) Then
                Try
                    Directory.CreateDirectory(logFolder)
                Catch ex As Exception
                    Debug.WriteLine("Unable to create PALA\logs folder: " & ex.Message)
                End Try
            End If

            Debug.WriteLine("WritePALALog Error: " & e.Message)
        End Try
    End Sub

    Friend Function KillProcess(processId As String) As Boolean
        ' 0 is what GetProcessID returns when nothing matches, so it means no process.
        If processId = 0 Then
            Return False
        End If
        Dim processList() As Process = Process.GetProcesses()

        Dim processKilled As Boolean = False

        For Each p As Process In processList
            If p.Id = processId Then
                Try
                    p.Kill()
                    p.Close()
                    ' True only when Kill did not throw for the matching Id.
                    processKilled = True
                    GameLog("Process id: " & processId & ", killed.")
                Catch ex As Exception
                    LogException(ex)
                    GameLog("Unable to kill process id: " & processId & ", Exception: " & ex.Message)
                End Try
                Exit For
            End If
        Next

        Return processKilled
    End Function

    ''' <summary>
    ''' Case-insensitive match without ".exe"; returns the first match, or 0 when none.
    ''' </summary>
    Friend Function GetProcessID(processName As String) As Integer
        ' Get an array of all processes
        Dim processes As Process() = Process.GetProcesses()

        processName = processName.Replace(".exe", "")
        processName = processName.ToUpper()

        ' Loop through the processes and find the one with the desired name
        For Each p As Process In processes
            Try
                If p.ProcessName.ToUpper() = processName Then
                    Return p.Id
                End If
            Catch ex As InvalidOperationException
                ' The process exited after the listing; Mono reads its name only now.
            End Try
        Next

        Return 0
    End Function


    Friend Function GetWebData(URL As String)
        Dim output As String = ""

        Try
            ' Create a WebRequest to get the external IP address
            Dim request As WebRequest = WebRequest.Create(URL)
            ' This setting is process-wide and affects every later request, not only this one.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.SystemDefault
            request.Timeout = 3000 ' Set a 3-sec timeout

            ' Get the response from the WebRequest
            Using response As WebResponse = request.GetResponse()

                ' Get the stream from the response
                Dim stream As IO.Stream = response.GetResponseStream()

                ' Read the external IP address from the stream
                Using reader As IO.StreamReader = New IO.StreamReader(stream)
                    ' Any failure, including the 3-second timeout, leaves the result as "".
                    output = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            Debug.WriteLine("Error getting public IP address: " & ex.Message)
        End Try

        Return output
    End Function

    ''' <summary>
    ''' When there are several IPv4 addresses the last one listed wins; "?" means none was found.
    ''' DNS errors are passed to the caller.
    ''' </summary>
    Friend Function GetMyLocalIP()
        Dim output As String = "?"

        Dim host As IPHostEntry
        host = Dns.GetHostEntry(Dns.GetHostName())
        For Each ip As IPAddress In host.AddressList
            If ip.AddressFamily = AddressFamily.InterNetwork Then
                output = ip.ToString()
            End If
        Next

        Return output
    End Function

    Friend Sub DeleteDirectoryWithRetry(directoryPath As String, deleteOption As FileIO.DeleteDirectoryOption)
        Dim retryCount As Integer = 3
        Dim currentRetry As Integer = 0

        ' At most three attempts, with a one-second pause after each failed one but the last, which
        ' passes its IOException on; any other exception is passed on at once.
        While currentRetry < retryCount
            Try
                My.Computer.FileSystem.DeleteDirectory(directoryPath, deleteOption)
                Exit While ' Exit the loop if deletion succeeds
            Catch ex As IO.IOException
                ' Retry after a short delay
                If currentRetry < retryCount - 1 Then
                    currentRetry += 1
                    Threading.Thread.Sleep(1000) ' Wait for 1 second before retrying
                Else
                    Throw ' Rethrow the exception if retry limit is reached
                End If
            End Try
        End While
    End Sub

    Friend Function GetAppDataFolder() As String
        ' Under the roaming AppData folder, in a vendor subfolder, then the product name.
        Dim applicationDataFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Contoso\" & Application.ProductName)
        If Not Directory.Exists(applicationDataFolder) Then
            Try
                'Create a public folder to store application settings.
                Directory.CreateDirectory(applicationDataFolder)
            Catch ex As Exception
                ' A failed create is only logged; the path is still returned.
                Debug.WriteLine("Unable to create " & Application.ProductName & " folder, Error: " & ex.Message)
            End Try
        End If
        Return applicationDataFolder
    End Function

    ''' <summary>
    ''' Removes every character that is not allowed in a file name or a path; the result can be
    ''' empty.
    ''' </summary>
    Friend Function RemoveUnsafeCharacters(input As String) As String
        ' Define a string of unsafe characters
        Dim unsafeChars As String = New String(Path.GetInvalidFileNameChars()) & New String(Path.GetInvalidPathChars())

        ' Remove unsafe characters from input string
        For Each c As Char In unsafeChars
            input = input.Replace(c.ToString(), "")
        Next

        Return input
    End Function

    <DllImport("user32.dll")>
    Private Function ShowWindowAsync(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function
    Public Sub MinimizeProcessWindow(ByVal processId As Integer)
        ' Find the process by ID
        Dim process As Process = Process.GetProcessById(processId)

        ' Minimize the window
        If process IsNot Nothing Then
            ' MainWindowHandle is zero when the process has no main window. ShowWindowAsync posts
            ' the request and does not wait for it.
            ShowWindowAsync(process.MainWindowHandle, SW_MINIMIZE)
        End If
    End Sub

    ''' <summary>
    ''' PAL Server Start is adding all this zero padding to the PostLogin Event Data.  Not sure why.
    ''' </summary>
    ''' <param name="input"></param>
    ''' <returns></returns>
    Public Function PadString(input As String) As String
        ' Longer input is returned as it is, never cut. For example, "abc" becomes "abc" followed
        ' by 29 zeros.
        If input.Length >= 32 Then
            Return input ' No padding needed
        End If

        Return input.PadRight(32, "0"c)
    End Function


    ' Execute a command asynchronously
    Public Async Function ExecuteCommandAsync(command As String, Optional arguments As String = "") As Task(Of String)
        ' Create a process to run the command
        Dim processInfo As New ProcessStartInfo() With {
            .FileName = command,
            .Arguments = arguments,
            .RedirectStandardInput = True,
            .RedirectStandardOutput = True,
            .RedirectStandardError = True,
            .UseShellExecute = False,
            .CreateNoWindow = True
        }

        ' Start the process
        Dim process As New Process() With {
            .StartInfo = processInfo,
            .EnableRaisingEvents = True
        }

        ' Runs without a console window; stdin, stdout and stderr are all redirected.
        process.Start()

        ' Send the "exit" command to the command prompt
        process.StandardInput.WriteLine("exit")

        ' Read the output asynchronously
        Dim outputTask As Task(Of String) = process.StandardOutput.ReadToEndAsync()
        ' Both pipes are drained at the same time, so that a full stderr buffer cannot block the
        ' child while stdout is being read.
        Dim errorTask As Task(Of String) = process.StandardError.ReadToEndAsync()
        Await Task.WhenAll(outputTask, errorTask)

        ' Wait for the process to exit
        process.WaitForExit()
        process.Close()

        Dim outputText As String = outputTask.Result
        Dim errorOutput As String = errorTask.Result

        ' Error output only goes to the console; callers receive stdout alone.
        If Not String.IsNullOrEmpty(errorOutput) Then
            Console.WriteLine("Errors:")
            Console.WriteLine(errorOutput)
        End If

        Return outputText
    End Function

End Module
