Imports System.Reflection
Imports Programma_Recorder

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts frm_Main as the program does, on a fresh database made from stubs/ItemPlannerServer.sql,
''' and answers the modal dialogs that it shows, so that no dialog hangs a test.
''' </summary>
Module Harness
    ''' <summary>Caption and text of every dialog answered since the last Start.</summary>
    Public Dialogs As New List(Of String)
    ''' <summary>The answer given to message boxes and folder dialogs.</summary>
    Public Answer As DialogResult
    ''' <summary>Handles a dialog itself when it returns True.</summary>
    Public Handler As Func(Of Form, Boolean)
    Public ReadOnly Settings As Programma_Recorder.My.MySettings = Programma_Recorder.My.MySettings.Default
    Private WithEvents m_Timer As Timer

    Public Function NewFolder() As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "prtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDir)
        For Each sItem In {"ochtend", "nieuws", "avond", "weekend"}
            Directory.CreateDirectory(Path.Combine(sDir, sItem))
        Next
        Return sDir
    End Function

    ''' <summary>A folder holding ItemPlannerServer.mdb made from the stand-in's SQL.</summary>
    Public Function NewDatabase() As String
        Dim sDir As String = NewFolder()
        Using conn = Common.DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
            conn.ConnectionString = "Data Source=" & Path.Combine(sDir, "ItemPlannerServer.mdb")
            conn.Open()
            Dim cmd = conn.CreateCommand()
            cmd.CommandText = File.ReadAllText("ItemPlannerServer.sql").Replace("/tmp/uitzendingen/", sDir & "/")
            cmd.ExecuteNonQuery()
        End Using
        For Each sItem In {"ochtend", "nieuws", "avond", "weekend"}
            Directory.CreateDirectory(Path.Combine(sDir, sItem))
        Next
        Return sDir
    End Function

    Public Sub ResetSettings()
        ' As on a first start: no saved settings, every setting at its default.
        For Each sFile In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
            If sFile.Contains("ProgrammaRecorder.Tests") Then File.Delete(sFile)
        Next
        Settings.Reload()
        Settings.DatabaseLocatie = NewDatabase()
        Settings.LogDir = NewFolder()
        Settings.Save()
        Dialogs.Clear()
        Answer = DialogResult.Yes
        Handler = Nothing
        If m_Timer Is Nothing Then m_Timer = New Timer With {.Interval = 50, .Enabled = True}
    End Sub

    ''' <summary>Opens frm_Main as the program does, on settings reset to a fresh database.</summary>
    Public Function StartMain(Optional bReset As Boolean = True) As frm_Main
        If bReset Then ResetSettings()
        ' As the application framework does before it makes the main form: text is drawn with GDI.
        Application.SetCompatibleTextRenderingDefault(False)
        Dim frm As New frm_Main
        frm.Show()
        Pump(100)
        Return frm
    End Function

    Public Sub Pump(nMilliseconds As Integer)
        Dim watch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < nMilliseconds
    End Sub

    Public Function Shown(sText As String) As Boolean
        Return Dialogs.Exists(Function(d) d.Contains(sText))
    End Function

    Public Sub SelectItem(frm As frm_Main, sNaam As String)
        For Each row As DataGridViewRow In frm.DG_Items.Rows
            If CStr(row.Cells(1).Value) = sNaam Then frm.DG_Items.CurrentCell = row.Cells(1)
        Next
    End Sub

    ''' <summary>
    ''' Makes the stand-in card's input: for each pair, a 440 Hz tone of that peak (0 is silence)
    ''' for that many milliseconds, 44100 Hz stereo.
    ''' </summary>
    Public Sub SetInput(ParamArray parts As Integer())
        Dim sFile As String = Path.Combine(NewFolder(), "input.wav")
        Using writer As New NAudio.Wave.WaveFileWriter(sFile, New NAudio.Wave.WaveFormat(44100, 16, 2))
            For p As Integer = 0 To parts.Length - 1 Step 2
                For i As Integer = 0 To parts(p + 1) * 441 \ 10 - 1
                    Dim bytes = BitConverter.GetBytes(CShort(parts(p) * Math.Sin(2 * Math.PI * 440 * i / 44100)))
                    writer.Write(bytes, 0, 2)
                    writer.Write(bytes, 0, 2)
                Next
            Next
        End Using
        Environment.SetEnvironmentVariable("RECORDER_INPUT", sFile)
    End Sub

    ''' <summary>Records for the given time with Record and Stop, and gives the moved file.</summary>
    Public Function Record(frm As frm_Main, nMilliseconds As Integer) As String
        frm.but_Record.PerformClick()
        Pump(nMilliseconds)
        Dim sDestination As String = frm.lbl_ProgrammaNaam2.Text
        frm.But_Stop.PerformClick()
        Pump(100)
        Return sDestination
    End Function

    ''' <summary>Length and peak of a WAV file.</summary>
    Public Function Measure(sFile As String) As (Length As TimeSpan, Peak As Integer)
        Using reader As New NAudio.Wave.WaveFileReader(sFile)
            Dim bytes(CInt(reader.Length) - 1) As Byte
            reader.Read(bytes, 0, bytes.Length)
            Dim nPeak As Integer
            For i As Integer = 0 To bytes.Length - 2 Step 2
                nPeak = Math.Max(nPeak, Math.Abs(CInt(BitConverter.ToInt16(bytes, i))))
            Next
            Return (reader.TotalTime, nPeak)
        End Using
    End Function

    ''' <summary>Answers frm_Password once: the password, and for a change the new one twice.</summary>
    Public Function PasswordAnswer(ParamArray texts As String()) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim frm = TryCast(f, frm_Password)
                   If frm Is Nothing Then Return False
                   Handler = Nothing
                   frm.txt_Paswoord.Text = texts(0)
                   If texts.Length > 1 Then
                       frm.txt_Nieuw.Text = texts(1)
                       frm.txt_Herhaal.Text = texts(2)
                   End If
                   ' Posted, so that a message box that the click shows is answered by a later tick.
                   frm.BeginInvoke(New Action(Sub() If frm.Wijzigen Then frm.cmd_Opslaan.PerformClick() Else frm.cmd_OK.PerformClick()))
                   Return True
               End Function
    End Function

    ''' <summary>Clicks a control as a user does, for those without PerformClick.</summary>
    Public Sub UserClick(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Sub Close(frm As frm_Main)
        frm.Dispose()
        Pump(50)
    End Sub

    Private Sub m_Timer_Tick(sender As Object, e As EventArgs) Handles m_Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If Handler IsNot Nothing AndAlso Handler(f) Then Continue For
            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dialogs.Add(f.Name & " " & f.Text & ": " & If(field IsNot Nothing, CStr(field.GetValue(f)), ""))
            f.DialogResult = If(TypeOf f Is frm_Splash, DialogResult.OK, Answer)
        Next
    End Sub
End Module
