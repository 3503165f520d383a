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
        Return sDir
    End Function

    Public Sub ResetSettings()
        Settings.Reset()
        Settings.DatabaseLocatie = NewDatabase()
        Settings.LogDir = NewFolder()
        Settings.Save()
        Dialogs.Clear()
        Answer = DialogResult.OK
        Handler = Nothing
        If m_Timer Is Nothing Then m_Timer = New Timer With {.Interval = 50, .Enabled = True}
    End Sub

    ''' <summary>Opens frm_Main as the program does, on settings reset to a fresh database.</summary>
    Public Function StartMain(Optional bReset As Boolean = True) As frm_Main
        If bReset Then ResetSettings()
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

    Public Sub Close(frm As frm_Main)
        frm.Dispose()
        Pump(50)
    End Sub

    Private Sub m_Timer_Tick(sender As Object, e As EventArgs) Handles m_Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If Handler IsNot Nothing AndAlso Handler(f) Then Continue For
            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dialogs.Add(f.Text & ": " & If(field IsNot Nothing, CStr(field.GetValue(f)), ""))
            f.DialogResult = If(TypeOf f Is frm_Splash, DialogResult.OK, Answer)
        Next
    End Sub
End Module
