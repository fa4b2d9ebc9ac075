' Main records the startup folder in the registry and reads a settings path back. If that path is
' unset it shows a message and stops. Otherwise it reads a template line from a file, builds
' ConnectionString and runs MainForm. The shared query helpers pass ConnectionString on, so they
' rely on Main having set it first.
Imports System.IO
Public NotInheritable Class Program
    Public Shared ConnectionString As String
    Public Shared ReportFolder As String
    Public Shared TemplateText As String

    <STAThread>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        SaveSetting(StringTable.GetString(16851), StringTable.GetString(16866), StringTable.GetString(16881), Application.StartupPath)
        ' GetSetting returns the empty default when the key is absent.
        Dim settingsFile As String = GetSetting(StringTable.GetString(2734), StringTable.GetString(2751), StringTable.GetString(16888), "")

        Dim missing As Boolean = Operators.CompareString(settingsFile, "", EmbeddedData.ReadInt32(6500) <> 0) = EmbeddedData.ReadInt32(6504)
        If missing Then
            MsgBox(StringTable.GetString(16897), EmbeddedData.ReadInt32(6508))

        Else
            ' The file opened is the stored setting with a fixed suffix appended.
            Dim reader As StreamReader = New StreamReader(settingsFile & StringTable.GetString(16984))

            ' The first two lines are skipped and only the third is kept; a shorter file leaves
            ' TemplateText as Nothing.
            reader.ReadLine()
            reader.ReadLine()
            TemplateText = reader.ReadLine()
            reader.Close()
            If Debugger.IsAttached Then
                MsgBox(StringTable.GetString(17009), EmbeddedData.ReadInt32(6512))
            End If

            ' TemplateText is wrapped between two fixed strings.
            ConnectionString = StringTable.GetString(17066) & TemplateText & StringTable.GetString(17091)

            ' End stops the process as soon as the main form closes.
            Application.Run(New MainForm())
            End

        End If
    End Sub

    Public Shared Function LoadDataTable(ByVal query As String) As DataTable
        Return DataQueryRunner.LoadDataTable(query, ConnectionString, StringTable.GetString(17229), EmbeddedData.ReadInt32(6516))
    End Function


    Public Shared Function CountRows(ByVal query As String) As Integer
        Return DataQueryRunner.CountRows(query, ConnectionString, StringTable.GetString(17234))
    End Function

    Public Shared Sub LaunchFile(ByVal path As String, Optional ByVal windowStyle As ProcessWindowStyle = ProcessWindowStyle.Normal)
        Try
            Dim proc As Process = New Process()
            proc.StartInfo.FileName = path
            proc.StartInfo.WindowStyle = windowStyle
            proc.Start()
            ' WaitForExit blocks the calling thread until the launched program exits.
            proc.WaitForExit()
            proc.Close()
        Catch ex As Exception
            ' Any failure to start the process shows the path with fixed text.
            MessageBox.Show(path & StringTable.GetString(17239), StringTable.GetString(17292))
        End Try
    End Sub
End Class
