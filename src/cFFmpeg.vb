' Runs an external ffmpeg.exe to convert a media file to FLV and turns its console output into
' progress events. Callers set the folder path and any of the write-only settings, then call
' ConvertToFLV. That method builds the argument string, starts the process and reads its standard
' error line by line. Duration and time= values in that text are turned into seconds by the two
' private parsers, giving a percentage for Progress. The collected error text is kept in a field
' that every call shares, and it is handed to Completed and Completed2.
Option Strict On
Imports System.IO
Imports System.Diagnostics


Public Class cFFmpeg
    Private m_Resolution As e_Resolution = e_Resolution.s_640x480  'eg 640x480
    '''''''''''''
    ' declarations for events
    '''''''''''''
    Public Event InitialParamsSet(ByVal params As String)
    ''' <summary>
    ''' The value is a percentage of the parsed duration rounded by CInt, and nothing caps it at
    ''' 100.
    ''' </summary>
    Public Event Progress(ByVal progValue As Integer)
    ''' <summary>
    ''' Raised at most once per conversion, when the reported position first reaches the duration,
    ''' and carries the standard error text collected up to that point.
    ''' </summary>
    Public Event Completed(ByVal stdout As String)
    ''' <summary>
    ''' Raised once standard error has ended, with the full error text.
    ''' </summary>
    Public Event Completed2(ByVal stderr As String)
    Public Enum e_Resolution
        s_320x240 = 1
        s_640x480 = 2
    End Enum
    '''''''''''''''''''''
    'vars for command line params
    Private m_fps As Integer = 25  'eg 25
    Private m_audioFreq As Integer = 22050   'eg 22050
    Private m_bitrate As Integer = 64000      'eg 64000
    Private m_ffmpegPath As String = ""
    Public Property p_ffmpegPath() As String
        'path to the folder holding ffmpeg.exe
        Get
            Return m_ffmpegPath
        End Get
        Set(ByVal value As String)
            m_ffmpegPath = value
        End Set
    End Property
#Region "declaration for properties"



    ''' <summary>
    ''' Only s_320x240 is checked, so every other value, including numbers outside the enum, gives
    ''' "640x480".
    ''' </summary>
    Private Function GetResolution() As String
        If m_Resolution = e_Resolution.s_320x240 Then
            Return "320x240"
        Else
            Return "640x480"
        End If
    End Function
    Public WriteOnly Property p_Resolution() As e_Resolution
        Set(ByVal value As e_Resolution)
            m_Resolution = value
        End Set
    End Property
    Public WriteOnly Property p_fps() As Integer
        Set(ByVal Value As Integer)
            m_fps = Value
        End Set
    End Property
    Public WriteOnly Property p_audioFreq() As Integer
        Set(ByVal value As Integer)
            m_audioFreq = value
        End Set
    End Property
    Public WriteOnly Property p_Bitrate() As Integer
        Set(ByVal value As Integer)
            m_bitrate = value
        End Set
    End Property
#End Region ' for declaration for properties

    '''''''conversion params ffmpeg.exe -i infilename.mpg -b 64000 -s 320x240 -r 25 -ar 22050 infilename.flv
    Public Function ConvertToFLV(ByVal infilename$, ByVal OutFilename As String) As String

        Dim params As String
        Dim CompleteProcessStart As ProcessStartInfo
        Dim cmdProcess As Process
        Dim StandardOutput As StreamReader
        Dim StandardError As StreamReader
        'online params to be set here

        Dim stderr As String
        Dim stdout As String
        Dim ReturnString As String = ""
      
        Dim Duration As String
        Dim DurationSecs As Single
        Dim ProgValue As Single
        Dim CompletedRaised As Boolean = False

        Dim NoExtensionFilename As String


        ' The folder is joined with a backslash, and a missing exe or input file returns a message
        ' instead of throwing; a finished run returns an empty string.
        Dim exename As String = m_ffmpegPath + "\ffmpeg.exe"

        If Not IO.File.Exists(exename) Then
            Return ("ffmpeg.exe not at location " + m_ffmpegPath)
        End If

        If Not IO.File.Exists(infilename) Then
            Return ("input file cannot be found")
        End If


        ' With the defaults and files in.mpg and out.flv this builds -i "in.mpg" -b 64000 -s
        ' 640x480 -r 25 -ar 22050 "out.flv"; the quotes keep paths that contain spaces as single
        ' arguments.
        params = " -i " + Chr(34) + infilename + Chr(34)
        params &= " -b " & m_bitrate.ToString
        params &= " -s " & GetResolution()
        params &= " -r " & m_fps.ToString
        params &= " -ar " & m_audioFreq.ToString
        params &= " " + Chr(34) + OutFilename + Chr(34)


        '''''get ready
        CompleteProcessStart = New ProcessStartInfo(exename)
        CompleteProcessStart.Arguments = params
        ' Output can only be redirected when shell execute is off.
        CompleteProcessStart.UseShellExecute = False
        CompleteProcessStart.CreateNoWindow = True
        CompleteProcessStart.RedirectStandardOutput = True
        CompleteProcessStart.RedirectStandardError = True
        cmdProcess = New Process()
        cmdProcess.StartInfo = CompleteProcessStart
        cmdProcess.Start()

        '''''go


        StandardOutput = cmdProcess.StandardOutput
        StandardError = cmdProcess.StandardError
        stderr = ""
        stdout = ""
        ' Cleared so that text from an earlier conversion is not reported again.
        OutputString = ""
        DurationSecs = 0

        ' Blocks until ffmpeg closes its error stream, so the conversion runs synchronously and
        ' all events fire on the caller's thread.
        While StandardError.EndOfStream = False
            stderr = StandardError.ReadLine
            ' OutputString is a field and is cleared at the start of each conversion.
            ' Lines are separated by line breaks.
            OutputString &= stderr & vbCrLf
            If InStr(stderr, "Duration") > 0 Then
                'get the duration for progress bar
                Duration = Mid(stderr, InStr(stderr, "Duration") + "Duration".Length + 2)
                Duration = Mid(Duration, 1, InStr(Duration, ",") - 1)
                DurationSecs = ConvertToSeconds(Duration)
            End If
            If InStr(stderr, "time=") > 0 Then

                ProgValue = GetCurrentPosition(stderr)
                ' Fires once, and only after a Duration line has been seen.
                If DurationSecs > 0 AndAlso ProgValue >= DurationSecs AndAlso Not CompletedRaised Then
                    CompletedRaised = True
                    RaiseEvent Completed(OutputString)
                End If

                ' Until a duration is parsed, DurationSecs is 0, so the division gives infinity or
                ' NaN and CInt throws; the catch drops that Progress event. Example: time=12.34
                ' against 83.45 seconds reports 15.
                Try
                    RaiseEvent Progress(CInt(ProgValue / DurationSecs * 100))

                Catch ex As Exception

                End Try

            End If
        End While
        StandardOutput.Close()
        StandardError.Close()
        cmdProcess.Close()
        RaiseEvent Completed2(OutputString)
       
        '''''finished

        Return ReturnString
    End Function
    Private OutputString As String = ""

    ''' <summary>
    ''' Expects two-digit hh and mm fields, so "01:02:03.5" gives 3600 + 120 + 3.5 = 3723.5; any
    ''' parse failure gives 0, which keeps Progress silent.
    ''' </summary>
    Private Function ConvertToSeconds(ByVal instring As String) As Single
        'input format   00:00:00.0X


        'total secs = 60 * 60 * hrs + 60 * mins + secs.?
       

        Dim str As String
        Dim hrs As Integer = 0
        Dim mins As Integer = 0
        Dim secs As Single = 0
        Dim total As Single

        Try
            str = instring
            hrs = CInt(Mid(str, 1, 2))
            str = Mid(str, 4)
            mins = CInt(Mid(str, 1, 2))
            str = Mid(str, 4)
            secs = CSng(str)
            total = 60 * 60 * hrs + 60 * mins + secs
        Catch ex As Exception
            total = 0
        End Try

        Return total
    End Function
    ''' <summary>
    ''' Takes the text after "time=" up to the next space, so "time=12.34 bitrate=..." gives 12.34;
    ''' a non-numeric value such as an hh:mm:ss form gives 0.
    ''' </summary>
    Private Function GetCurrentPosition(ByVal instring As String) As Single

        Dim str As String = ""
        Dim Pos As Single = 0

        str = instring
        str = Mid(str, InStr(str, "time=") + "time=".Length)
        str = Mid(str, 1, InStr(str, " ") - 1)

        If IsNumeric(str) Then
            Pos = CSng(str)
        End If

       


        Return Pos
    End Function

End Class
