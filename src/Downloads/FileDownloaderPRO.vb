Imports System.IO
Imports System.Net
Imports System.Threading

Namespace Downloads.Classes

    ''' <summary>
    ''' Downloads the queued files one after another on a background thread into LocalDirectory.
    ''' It first works out every file's size, then reads each file in chunks so Pause, Resume and
    ''' Stop take effect between chunks and progress is reported while it runs. Addresses are
    ''' resolved as WebClient resolves them: an absolute URI is used as it is, anything else is a
    ''' local path (relative to the current folder).
    ''' </summary>
    Public Class FileDownloaderPRO

        ''' <summary>
        ''' One queued download. The file keeps the name that ends the address.
        ''' </summary>
        Public Class DownloadFile

            Public Sub New(url As String)
                Me.Url = url
                Me.FileName = FileNameFromUrl(url)
            End Sub

            ''' <summary>The address as it was queued.</summary>
            Friend ReadOnly Property Url As String

            ''' <summary>The name the file is saved under in LocalDirectory.</summary>
            Public ReadOnly Property FileName As String

            ''' <summary>Size in bytes found before the download; -1 when it could not be found.</summary>
            Friend Property Size As Long = -1

        End Class

        Private Const BufferSize As Integer = 8192
        Private Const MaxAttempts As Integer = 3
        ' ProgressChanged is raised at most this often, plus once at the end of each file.
        Private Const ProgressIntervalMs As Long = 100
        ' DownloadSpeed is recomputed over windows of this length.
        Private Const SpeedIntervalMs As Long = 500

        Private ReadOnly _raiseOnContext As Boolean
        Private ReadOnly _context As SynchronizationContext
        Private ReadOnly _stateLock As New Object
        ' Set while running, reset while paused; the worker waits on it between chunks.
        Private ReadOnly _pauseGate As New ManualResetEvent(True)

        Private _busy As Boolean
        Private _paused As Boolean
        Private _cancelRequested As Boolean

        Public Event StateChanged As EventHandler
        Public Event CalculationFileSizesStarted As EventHandler
        Public Event CalculatingFileSize(sender As Object, fileNumber As Integer)
        Public Event FileDownloadAttempting As EventHandler
        Public Event FileDownloadStarted As EventHandler
        Public Event ProgressChanged As EventHandler
        Public Event Completed As EventHandler
        Public Event CancelRequested As EventHandler
        Public Event DeletingFilesAfterCancel As EventHandler
        Public Event Canceled As EventHandler

        ''' <summary>
        ''' When raiseEventsOnCallerContext is True, events are raised through the
        ''' SynchronizationContext of the thread that creates the downloader (the UI thread for a
        ''' form field). When False, or when that thread has none, they are raised on the download
        ''' thread and the handlers marshal to their controls themselves.
        ''' </summary>
        Public Sub New(raiseEventsOnCallerContext As Boolean)
            _raiseOnContext = raiseEventsOnCallerContext
            _context = SynchronizationContext.Current
        End Sub

        Public ReadOnly Property Files As New List(Of DownloadFile)

        Public Property LocalDirectory As String

        ''' <summary>The file being downloaded; after the run it is still the last file.</summary>
        Public ReadOnly Property CurrentFile As DownloadFile

        Public ReadOnly Property CurrentFileProgress As Long

        Public ReadOnly Property CurrentFileSize As Long

        ''' <summary>Bytes per second.</summary>
        Public ReadOnly Property DownloadSpeed As Long

        Public ReadOnly Property CanStop As Boolean
            Get
                SyncLock _stateLock
                    Return _busy AndAlso Not _cancelRequested
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property CanPause As Boolean
            Get
                SyncLock _stateLock
                    Return _busy AndAlso Not _paused AndAlso Not _cancelRequested
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property CanResume As Boolean
            Get
                SyncLock _stateLock
                    Return _busy AndAlso _paused AndAlso Not _cancelRequested
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Percentage of the current file, rounded to the given number of decimals; 0 while its
        ''' size is unknown.
        ''' </summary>
        Public Function CurrentFilePercentage(Optional decimals As Integer = 2) As Double
            Dim size As Long = CurrentFileSize
            If size <= 0 Then Return 0
            Return Math.Round(Math.Min(100.0, CurrentFileProgress * 100.0 / size), decimals)
        End Function

        ''' <summary>Formats a byte count with binary (1024) units, e.g. 1536 → "1.50 KB".</summary>
        Public Shared Function FormatSizeBinary(size As Long, Optional decimals As Integer = 2) As String
            Dim units As String() = {"B", "KB", "MB", "GB", "TB", "PB"}
            Dim value As Double = size
            Dim unit As Integer = 0
            While Math.Abs(value) >= 1024 AndAlso unit < units.Length - 1
                value /= 1024
                unit += 1
            End While
            Return Math.Round(value, decimals).ToString("F" & decimals.ToString()) & " " & units(unit)
        End Function

        ''' <summary>Starts downloading the queued files; does nothing while a run is going on.</summary>
        Public Sub Start()
            Dim queue As DownloadFile()
            SyncLock _stateLock
                If _busy Then Return
                _busy = True
                _paused = False
                _cancelRequested = False
                _pauseGate.Set()
                ' The run works on a copy, so a handler may refill Files for the next run.
                queue = Files.ToArray()
            End SyncLock
            _CurrentFileProgress = 0
            _CurrentFileSize = 0
            _DownloadSpeed = 0
            Dim worker As New Thread(Sub() Run(queue)) With {.IsBackground = True, .Name = "FileDownloaderPRO"}
            worker.Start()
            Raise(Sub() RaiseEvent StateChanged(Me, EventArgs.Empty))
        End Sub

        ''' <summary>Cancels the run; the partly downloaded file is removed.</summary>
        Public Sub [Stop]()
            SyncLock _stateLock
                If Not _busy OrElse _cancelRequested Then Return
                _cancelRequested = True
                _paused = False
                _pauseGate.Set()
            End SyncLock
            Raise(Sub() RaiseEvent CancelRequested(Me, EventArgs.Empty))
            Raise(Sub() RaiseEvent StateChanged(Me, EventArgs.Empty))
        End Sub

        Public Sub Pause()
            SyncLock _stateLock
                If Not _busy OrElse _paused OrElse _cancelRequested Then Return
                _paused = True
                _pauseGate.Reset()
            End SyncLock
            Raise(Sub() RaiseEvent StateChanged(Me, EventArgs.Empty))
        End Sub

        Public Sub [Resume]()
            SyncLock _stateLock
                If Not _busy OrElse Not _paused Then Return
                _paused = False
                _pauseGate.Set()
            End SyncLock
            Raise(Sub() RaiseEvent StateChanged(Me, EventArgs.Empty))
        End Sub

        Private ReadOnly Property IsCancelRequested As Boolean
            Get
                SyncLock _stateLock
                    Return _cancelRequested
                End SyncLock
            End Get
        End Property

        Private Sub Run(queue As DownloadFile())
            Dim partialFile As String = Nothing
            Try
                ' 1. Sizes.
                Raise(Sub() RaiseEvent CalculationFileSizesStarted(Me, EventArgs.Empty))
                For i As Integer = 0 To queue.Length - 1
                    If IsCancelRequested Then Exit For
                    Dim fileNumber As Integer = i + 1
                    Raise(Sub() RaiseEvent CalculatingFileSize(Me, fileNumber))
                    queue(i).Size = QuerySize(queue(i).Url)
                Next

                ' 2. Downloads, one after another.
                Dim folder As String = If(LocalDirectory, String.Empty)
                If folder.Length > 0 Then Directory.CreateDirectory(folder)
                For Each item As DownloadFile In queue
                    If IsCancelRequested Then Exit For
                    _CurrentFile = item
                    Dim target As String = Path.Combine(folder, item.FileName)
                    For attempt As Integer = 1 To MaxAttempts
                        If IsCancelRequested Then Exit For
                        Raise(Sub() RaiseEvent FileDownloadAttempting(Me, EventArgs.Empty))
                        partialFile = target
                        Try
                            If DownloadOne(item, target) Then partialFile = Nothing
                            Exit For
                        Catch ex As Exception When Not IsCancelRequested
                            ' A failed attempt leaves no partial file behind. After the last
                            ' attempt the file is skipped; the callers check their files afterwards.
                            Trace.WriteLine("FileDownloaderPRO: " & item.Url & ": " & ex.Message)
                            TryDelete(target)
                            partialFile = Nothing
                            If attempt < MaxAttempts Then Thread.Sleep(500)
                        End Try
                    Next
                Next
            Catch ex As Exception
                Trace.WriteLine("FileDownloaderPRO: " & ex.Message)
            End Try

            If IsCancelRequested Then
                Raise(Sub() RaiseEvent DeletingFilesAfterCancel(Me, EventArgs.Empty))
                If partialFile IsNot Nothing Then TryDelete(partialFile)
                _DownloadSpeed = 0
                EndRun()
                Raise(Sub() RaiseEvent Canceled(Me, EventArgs.Empty))
            Else
                _DownloadSpeed = 0
                EndRun()
                Raise(Sub() RaiseEvent Completed(Me, EventArgs.Empty))
            End If
        End Sub

        ''' <summary>
        ''' Marks the run as over before Completed/Canceled are raised, so their handlers may call
        ''' Start again.
        ''' </summary>
        Private Sub EndRun()
            SyncLock _stateLock
                _busy = False
                _paused = False
                _pauseGate.Set()
            End SyncLock
            Raise(Sub() RaiseEvent StateChanged(Me, EventArgs.Empty))
        End Sub

        ''' <summary>
        ''' Reads one file in chunks into target. Returns False early (leaving the partial file)
        ''' when a cancel is requested, True when the whole file was written.
        ''' </summary>
        Private Function DownloadOne(item As DownloadFile, target As String) As Boolean
            _CurrentFileProgress = 0
            _CurrentFileSize = Math.Max(0, item.Size)
            _DownloadSpeed = 0

            Dim request As WebRequest = WebRequest.Create(ResolveUri(item.Url))
            Using response As WebResponse = request.GetResponse()
                If response.ContentLength > 0 Then _CurrentFileSize = response.ContentLength
                Using input As Stream = response.GetResponseStream(),
                      output As New FileStream(target, FileMode.Create, FileAccess.Write, FileShare.Read)
                    Raise(Sub() RaiseEvent FileDownloadStarted(Me, EventArgs.Empty))

                    Dim buffer(BufferSize - 1) As Byte
                    Dim clock As Stopwatch = Stopwatch.StartNew()
                    ' The first chunk is reported at once.
                    Dim lastProgress As Long = -ProgressIntervalMs
                    Dim speedMark As Long = 0
                    Dim speedBytes As Long = 0
                    Do
                        _pauseGate.WaitOne()
                        If IsCancelRequested Then Return False
                        Dim read As Integer = input.Read(buffer, 0, buffer.Length)
                        If read <= 0 Then Exit Do
                        output.Write(buffer, 0, read)
                        _CurrentFileProgress += read

                        Dim now As Long = clock.ElapsedMilliseconds
                        If now - speedMark >= SpeedIntervalMs Then
                            _DownloadSpeed = CLng((_CurrentFileProgress - speedBytes) * 1000.0 / (now - speedMark))
                            speedMark = now
                            speedBytes = _CurrentFileProgress
                        ElseIf speedMark = 0 AndAlso now > 0 Then
                            _DownloadSpeed = CLng(_CurrentFileProgress * 1000.0 / now)
                        End If
                        If now - lastProgress >= ProgressIntervalMs Then
                            lastProgress = now
                            Raise(Sub() RaiseEvent ProgressChanged(Me, EventArgs.Empty))
                        End If
                    Loop
                    If _CurrentFileSize <= 0 OrElse _CurrentFileProgress > _CurrentFileSize Then _CurrentFileSize = _CurrentFileProgress
                    If _DownloadSpeed = 0 AndAlso clock.Elapsed.TotalSeconds > 0 Then
                        _DownloadSpeed = CLng(_CurrentFileProgress / clock.Elapsed.TotalSeconds)
                    End If
                    Raise(Sub() RaiseEvent ProgressChanged(Me, EventArgs.Empty))
                End Using
            End Using
            Return True
        End Function

        ''' <summary>The file's size in bytes, or -1 when the source does not tell it.</summary>
        Private Shared Function QuerySize(url As String) As Long
            Try
                Dim request As WebRequest = WebRequest.Create(ResolveUri(url))
                If TypeOf request Is HttpWebRequest Then request.Method = "HEAD"
                Using response As WebResponse = request.GetResponse()
                    Return If(response.ContentLength >= 0, response.ContentLength, -1)
                End Using
            Catch ex As Exception
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' Resolves an address as WebClient does without a BaseAddress: an absolute URI stays as it
        ''' is, anything else is a local path made full from the current folder.
        ''' </summary>
        Private Shared Function ResolveUri(url As String) As Uri
            Dim result As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, result) Then Return result
            Return New Uri(Path.GetFullPath(url))
        End Function

        Private Shared Function FileNameFromUrl(url As String) As String
            Dim name As String = Nothing
            Try
                name = Path.GetFileName(Uri.UnescapeDataString(ResolveUri(url).AbsolutePath))
            Catch ex As Exception
            End Try
            If String.IsNullOrEmpty(name) AndAlso url IsNot Nothing Then
                name = url.TrimEnd("/"c, "\"c)
                name = name.Substring(Math.Max(name.LastIndexOf("/"c), name.LastIndexOf("\"c)) + 1)
            End If
            For Each c As Char In Path.GetInvalidFileNameChars()
                If name IsNot Nothing Then name = name.Replace(c, "_"c)
            Next
            Return name
        End Function

        Private Shared Sub TryDelete(file As String)
            Try
                If IO.File.Exists(file) Then IO.File.Delete(file)
            Catch ex As Exception
                Trace.WriteLine("FileDownloaderPRO: " & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Raises an event on the creating thread's context (see New) or on the calling thread. An
        ''' exception from a handler is written to the trace and does not end the download thread.
        ''' </summary>
        Private Sub Raise(raiser As Action)
            Dim guarded As SendOrPostCallback =
                Sub(state)
                    Try
                        raiser()
                    Catch ex As Exception
                        Trace.WriteLine("FileDownloaderPRO: event handler failed: " & ex.ToString())
                    End Try
                End Sub
            If _raiseOnContext AndAlso _context IsNot Nothing Then
                _context.Send(guarded, Nothing)
            Else
                guarded(Nothing)
            End If
        End Sub

    End Class

End Namespace
