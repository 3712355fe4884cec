' Shared helpers for a project-planning Windows Forms app that keeps its data in AppState.Project,
' a task list and a resource list. The main groups are: opening forms by name; a remote text
' check; seeding sample tasks and resources; per-resource totals; XML save and load of config and
' project; a recent-files queue mirrored to a text file; and date, order and lookup helpers over
' the tasks. Task dates are stored as strings and parsed back with Date.Parse or CDate, so they
' depend on the current culture's date format. Tasks are found by comparing ID as text, and their
' display order comes from the integer Order field, not from list position. Most members read or
' change AppState directly, so a project must be loaded before they are called.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Serialization
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32
Imports MyGANTT
Imports MyGANTT.NORREMEX.clsCLASSES

''' <summary>
''' Holds Shared members only. The private constructor below means no instance can be created.
''' </summary>
Friend NotInheritable Class AppHelpers
    Private Sub New()
    End Sub

    'Gestione Menu
    Public Shared Sub OpenOrActivateForm(ByVal formName As String, ByVal isMDI As Boolean, Optional showForm As Boolean = True, Optional formTag As String = "")
        ' A form is reused when any open form has the requested Name. A new instance is created
        ' only when none matches, so each named form has at most one copy open.
        Dim openForms As FormCollection = Nothing
        Dim frm As Form = Nothing
        Dim found As Boolean = False

        openForms = Application.OpenForms
        found = False
        For Each frm In openForms
            If frm.Name = formName Then
                found = True
                Exit For
            End If
        Next

        If found = False Then
            ' After a For Each that runs to the end without Exit For, the outer variable still
            ' holds the last open form, so it is cleared before a new form is chosen.
            frm = Nothing

            ' Names are matched against fixed table strings. Only the task list, resource edit and
            ' task edit forms receive formTag.
            Select Case formName
                Case StringTable.GetString52()
                    frm = New FastInputForm
                Case StringTable.GetString53()
                    frm = New AboutForm
                Case StringTable.GetString54()
                    frm = New LogoForm
                Case StringTable.GetString55()
                    frm = New ProjectInfoForm
                Case StringTable.GetString56()
                    frm = New DashboardForm
                Case StringTable.GetString57()
                    frm = New GanttChartForm
                Case StringTable.GetString58()
                    frm = New ResourceChartForm
                Case StringTable.GetString59()
                    frm = New TaskListForm
                    ' The Tag carries the caller's formTag into the new form, so the form can read
                    ' which item or mode it was opened for.
                    frm.Tag = formTag
                Case StringTable.GetString60()
                    frm = New ResourceEditForm
                    frm.Tag = formTag
                Case StringTable.GetString61()
                    frm = New StartupForm
                Case StringTable.GetString62()
                    frm = New TaskEditForm
                    frm.Tag = formTag
                Case StringTable.GetString63()
                    frm = New NotesForm
                Case StringTable.GetString64()
                    frm = New BoardForm
                Case StringTable.GetString65()
                    frm = New WideToolForm
                Case StringTable.GetString66()
                    frm = New ReportViewerForm
                ' Any name not listed opens an ErrorForm.
                Case Else
                    frm = New ErrorForm
            End Select

            ' With isMDI the form becomes a child of AppState.MainForm; without it the form opens
            ' as a top-level window.
            If isMDI = True Then frm.MdiParent = AppState.MainForm

            frm.Show()
        Else
            ' When the form already exists, isMDI and formTag are ignored, and its Tag keeps
            ' whatever value it was first given.
            frm.Activate()
            frm.BringToFront()
        End If

    End Sub

    'GET UPDATE
    Friend Shared Function CheckRemoteStatus() As Enums.ViewMode
        ' Returns Unknown, UpdateAvailable or UpToDate. Unknown is the starting value and is kept
        ' when the request fails.
        Dim status As Enums.ViewMode
        Dim reader As StreamReader
        Dim url As String
        Dim responseText As String = String.Empty
        Dim expected As String
        Dim httpResponse As HttpWebResponse
        Dim httpRequest As HttpWebRequest = Nothing

        httpResponse = Nothing
        reader = Nothing
        status = Enums.ViewMode.Unknown
        url = String.Empty
        expected = String.Empty
        ' Both the address and the expected reply text come from the string table.
        url = StringTable.GetString67()
        expected = StringTable.GetString68()

        ' Only WebException is caught, so any other failure, such as a malformed address, leaves
        ' this method as an exception; the Finally block still runs.
        Try
            httpRequest = CType(WebRequest.Create(url), HttpWebRequest)
            httpResponse = CType(httpRequest.GetResponse(), HttpWebResponse)
            reader = New StreamReader(httpResponse.GetResponseStream())
            responseText = reader.ReadToEnd()
            ' The whole response body is compared with the expected text, so any extra character,
            ' including a trailing newline, counts as UpdateAvailable.
            If responseText <> expected Then
                status = Enums.ViewMode.UpdateAvailable
            Else
                status = Enums.ViewMode.UpToDate
            End If
        Catch ex As WebException
            status = Enums.ViewMode.Unknown
        Finally
            ' The response and the reader are closed here whether the read succeeded or not.
            If httpResponse IsNot Nothing Then
                httpResponse.Close()
                httpResponse = Nothing
            End If
            If httpRequest IsNot Nothing Then
                httpRequest = Nothing
            End If
            If reader IsNot Nothing Then
                reader.Close()
                reader.Dispose()
                reader = Nothing
            End If
        End Try

        Return status
    End Function

    Public Shared Function ResolveSettingValue(ByVal key As String) As String
        ' Maps three known keys to fixed values. Any other key, including Nothing, returns
        ' String.Empty.
        Dim result As String = String.Empty

        Select Case key
            Case StringTable.GetString69()
                result = StringTable.GetString70()
            Case StringTable.GetString71()
                result = StringTable.GetString72()
            Case StringTable.GetString73()
                result = StringTable.GetString74()
        End Select
        Return result
    End Function

    ' <summary>
    ' Create sample data
    ' </summary>
    Public Shared Sub GenerateRandomTasks()

        ' Appends ten random tasks to AppState.Project.Tasks and leaves existing tasks as they
        ' are.
        Dim i As Integer = 0
        Dim count As Integer
        Dim nextOrder As Integer = 0
        Dim rnd As New Random()
        Dim progressIndex As Integer = 0
        Dim milestoneRoll As Integer = 0
        Dim colorIndex As Integer = 0
        Dim startIndex As Integer = 0

        '----------------- QUI VOGLIO AGGIUNGERE ALTRE 10 TASK
        count = 10

        ' With startIndex 0 and count 10, i runs from 0 to 9, and each value becomes the number at
        ' the end of a task's subject.
        For i = startIndex To count - 1

            Dim bTask As New clsTask

            Try
                ' Max is taken again on each pass, so each new task gets the current highest Order
                ' plus one. With an existing highest Order of 4, the ten tasks get 5 to 14. Max on
                ' an empty list throws, and the Catch then starts at 0.
                nextOrder = AppState.Project.Tasks.Max(Function(p) p.Order) + 1
            Catch
                nextOrder = 0
            End Try

            ' Every generated task gets the same resource name. GetResourcesWithTotals adds a row
            ' with this same name, so these tasks are counted there.
            bTask.Resource = StringTable.GetString75()

            Dim _StartDate As DateTime
            ' Next(1, 91) excludes 91, so the start falls from 19 days before today to 70 days
            ' after today. ToShortDateString then drops the time of day.
            _StartDate = DateTime.Now.AddDays(-20)
            _StartDate = _StartDate.AddDays(rnd.Next(1, 91))
            bTask.StartDate = _StartDate.ToShortDateString
            ' Duration is 1 to 90 days, and EndDate is the start plus that many days. For example,
            ' a start on the 10th with 5 days ends on the 15th.
            bTask.DurationDays = rnd.Next(1, 91)
            bTask.EndDate = _StartDate.AddDays(bTask.DurationDays).ToShortDateString
            ' Values 0 to 4 select progress in 25 % steps. These are the only values
            ' GetProgressLevel maps above zero.
            progressIndex = rnd.Next(0, 5)
            Select Case progressIndex
                Case 0
                    bTask.Progress = 0
                    Exit Select
                Case 1
                    bTask.Progress = 25
                    Exit Select
                Case 2
                    bTask.Progress = 50
                    Exit Select
                Case 3
                    bTask.Progress = 75
                    Exit Select
                Case 4
                    bTask.Progress = 100
                    Exit Select
            End Select
            ' Next(0, 101) yields 101 values, and 10 of them (0 to 9) make a milestone, so about
            ' 9.9 % of tasks become milestones.
            milestoneRoll = rnd.Next(0, 101)
            If milestoneRoll < 10 Then
                bTask.IsMilestone = True
            Else
                bTask.IsMilestone = False
            End If

            ' Picks one of ten fixed colours with equal chance.
            colorIndex = rnd.Next(0, 10)
            Select Case colorIndex
                Case 0
                    bTask.TaskColor = Color.Azure
                    Exit Select
                Case 1
                    bTask.TaskColor = Color.Black
                    Exit Select
                Case 2
                    bTask.TaskColor = Color.Blue
                    Exit Select
                Case 3
                    bTask.TaskColor = Color.Brown
                    Exit Select
                Case 4
                    bTask.TaskColor = Color.DodgerBlue
                    Exit Select
                Case 5
                    bTask.TaskColor = Color.Coral
                    Exit Select
                Case 6
                    bTask.TaskColor = Color.Cyan
                    Exit Select
                Case 7
                    bTask.TaskColor = Color.Gold
                    Exit Select
                Case 8
                    bTask.TaskColor = Color.GreenYellow
                    Exit Select
                Case 9
                    bTask.TaskColor = Color.LimeGreen
                    Exit Select
            End Select

            bTask.Note = String.Empty
            ' Subject is built from a fixed table prefix plus the loop index.
            bTask.Order = nextOrder
            bTask.Subject = StringTable.GetString76() + i.ToString

            AppState.Project.Tasks.Add(bTask)

        Next
    End Sub

    Public Shared Sub SeedDefaultData()

        ' Adds two resources and nine tasks. The task orders continue after the highest existing
        ' Order.
        Dim nextOrder As Integer = 0

        Try
            ' With no tasks, Max throws and numbering starts at 0, so the nine tasks get orders 0
            ' to 8.
            nextOrder = AppState.Project.Tasks.Max(Function(p) p.Order) + 1
        Catch
            nextOrder = 0
        End Try

        '----------------- DEFINIZIONE DELLE RISORSE
        AppState.Project.Resources.Add(New clsResource(StringTable.GetString77(), Color.Red, 80D))
        ' Unit costs of 80 and 132.65 are later multiplied by total days in GetResourcesWithTotals
        ' to give each resource's cost.
        AppState.Project.Resources.Add(New clsResource(StringTable.GetString78(), Color.Lime, 132.65D))

        '----------------- DEFINIZIONE DELLE TASK PER REPORT PRJ

        '----------------- 1
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.ToShortDateString, 5, Color.Red, StringTable.GetString80(), False, 0, -1, StringTable.GetString77()))
        ' Order is increased after every Add, so the tasks get consecutive Order values, and each
        ' subject ends with its own Order number.
        nextOrder += 1

        '----------------- 2
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(3).ToShortDateString, 8, Color.Red, StringTable.GetString80(), False, 25, 0, StringTable.GetString77()))
        nextOrder += 1

        '----------------- 3
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(7).ToShortDateString, 6, Color.Red, StringTable.GetString80(), False, 50, 0, StringTable.GetString81()))
        nextOrder += 1

        '----------------- 4
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(5).ToShortDateString, 3, Color.Red, StringTable.GetString80(), False, 75, 1, StringTable.GetString77()))
        nextOrder += 1

        '----------------- 5
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(20).ToShortDateString, 10, Color.Blue, StringTable.GetString80(), False, 100, 1, StringTable.GetString78()))
        nextOrder += 1

        '----------------- 6
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(8).ToShortDateString, 15, Color.Green, StringTable.GetString80(), False, 50, 0, StringTable.GetString81()))
        nextOrder += 1

        '----------------- 7
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(-10).ToShortDateString, 12, Color.Yellow, StringTable.GetString80(), False, 50, -1, StringTable.GetString81()))
        nextOrder += 1

        '----------------- 8
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(12).ToShortDateString, 1, Color.Yellow, StringTable.GetString80(), True, 50, -1, StringTable.GetString77()))
        nextOrder += 1

        '----------------- 9
        AppState.Project.Tasks.Add(New clsTask(nextOrder, StringTable.GetString79() + nextOrder.ToString, DateTime.Today.AddDays(2).ToShortDateString, 24, Color.Brown, StringTable.GetString80(), False, 25, 1, StringTable.GetString78()))
    End Sub

    ' Creazione cartella se non esistente
    Public Shared Sub EnsureDirectory(ByVal folderPath As String)
        ' An existing folder is left untouched.
        If IO.Directory.Exists(folderPath) = True Then Exit Sub
        ' My.Computer.FileSystem.CreateDirectory also creates any missing parent folders in the
        ' path.
        My.Computer.FileSystem.CreateDirectory(folderPath)
    End Sub

    ' Calcola totali delle risorse
    Public Shared Function GetResourcesWithTotals() As List(Of clsResource)

        ' Fills TotalDurationDays, TotalCost and TotalTasks for each resource and returns them in
        ' a new list. A resource's tasks are those whose Resource text equals its Name exactly.
        Dim bTotDuration As Integer = 0
        Dim cNewVisibleRes As clsResource
        Dim dResList As List(Of clsResource) = AppState.Project.Resources.ToList
        ' The extra row uses the same name GenerateRandomTasks assigns. It is added only to the
        ' returned list, not to AppState.Project.Resources, and a new one is created on every
        ' call.
        dResList.Add(New clsResource(StringTable.GetString75()))
        Dim eTask As clsTask
        Dim taskCount As Integer = 0 '---------Totale task risorsa

        '---------Assegnazione durata totale risorsa
        For Each cNewVisibleRes In dResList
            ' The total is reset for each resource, because one variable is shared across the
            ' outer loop.
            bTotDuration = 0

            For Each eTask In AppState.Project.Tasks
                If eTask.Resource = cNewVisibleRes.Name Then

                    ' A milestone counts as one day, whatever its DurationDays. Tasks of 5 and 3
                    ' days plus one milestone give 9.
                    If eTask.IsMilestone = True Then
                        bTotDuration += 1
                    Else
                        bTotDuration += eTask.DurationDays
                    End If

                End If
            Next
            cNewVisibleRes.TotalDurationDays = bTotDuration

        Next

        '------------------Calcolo costi totali risorse
        For Each cNewVisibleRes In dResList
            ' Cost is days times unit cost. For example, 9 days at 80 gives 720. This loop needs
            ' the duration loop above to have run first.
            cNewVisibleRes.TotalCost = (CDec(cNewVisibleRes.TotalDurationDays) * cNewVisibleRes.UnitCost)
        Next

        '-------------------Calcolo totale task della risorsa

        For Each cNewVisibleRes In dResList
            ' Milestones count here as full tasks. A resource with the three tasks from the
            ' example above has TotalTasks 3.
            taskCount = 0
            For Each eTask In AppState.Project.Tasks
                If eTask.Resource = cNewVisibleRes.Name Then taskCount += 1
            Next
            cNewVisibleRes.TotalTasks = taskCount
        Next

        Return dResList
    End Function

    ' <summary>
    ' Move the form to the given screen and maximize it.
    ' </summary>
    ' <param name="fom">Form to move.</param>
    Public Shared Sub MoveFormToScreen(ByVal screenNumber As Integer, ByRef fom As Form)
        ' screenNumber starts at 1, so 1 selects AllScreens(0). A number below 1 or above the
        ' screen count throws.
        Dim newScreen As Screen = Nothing
        newScreen = Screen.AllScreens(screenNumber - 1)
        ' The form is set back to Normal before Location and Size are changed, so the new bounds
        ' take effect rather than being applied while it is maximized.
        fom.WindowState = FormWindowState.Normal
        ' The form is hidden while it moves and is shown again once its bounds lie inside the
        ' target screen's working area.
        fom.Hide()
        fom.StartPosition = FormStartPosition.Manual
        fom.Location = newScreen.WorkingArea.Location
        fom.Size = New Size(newScreen.WorkingArea.Width, newScreen.WorkingArea.Height)
        fom.Invalidate()
        fom.Show()
        ' Maximizing after the move makes the form fill the screen it now sits on.
        fom.WindowState = FormWindowState.Maximized
        fom.Select()
    End Sub

    Public Shared Function BuildLabel() As String
        ' Joins ten table strings in a fixed order. Entries 83 and 85 each appear twice.
        Dim tempSBT As New StringBuilder(String.Empty)

        tempSBT.Append(StringTable.GetString82())
        tempSBT.Append(StringTable.GetString83())
        tempSBT.Append(StringTable.GetString84())
        tempSBT.Append(StringTable.GetString85())
        tempSBT.Append(StringTable.GetString86())
        tempSBT.Append(StringTable.GetString85())
        tempSBT.Append(StringTable.GetString87())
        tempSBT.Append(StringTable.GetString83())
        tempSBT.Append(StringTable.GetString88())
        tempSBT.Append(StringTable.GetString89())

        Return tempSBT.ToString
    End Function

    Public Shared Function SaveConfig(ByVal filePath As String, ByVal config As clsConfig) As Boolean
        ' Writes the config as XML through XmlSerializer. It returns False only when serialization
        ' itself fails.
        Dim fs As FileStream
        Dim serializer As New XmlSerializer(GetType(clsConfig))
        ' FileMode.Create empties an existing file at once. The stream is opened outside the Try,
        ' so a bad path or a denied access throws to the caller instead of returning False.
        fs = New FileStream(filePath, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim result As Boolean = False

        Try
            serializer.Serialize(fs, config)
            result = True
        Catch ex As Exception
            ' When Serialize fails after the file was emptied, the file may be left with partial
            ' XML.
            result = False
        Finally
            fs.Close()
        End Try

        Return result
    End Function

    Public Shared Function LoadConfig(ByVal filePath As String, ByRef config As clsConfig) As Boolean
        ' config is replaced only when Deserialize succeeds. When it fails, the caller's object
        ' stays as it was and False is returned.
        Dim fs As FileStream
        Dim serializer As New XmlSerializer(GetType(clsConfig))
        ' FileMode.Open throws outside the Try when the file is missing. FileShare.None blocks
        ' other opens of the file while it is being read.
        fs = New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.None)
        Dim result As Boolean = False

        Try
            config = CType(serializer.Deserialize(fs), clsConfig)
            result = True
        Catch ex As Exception
            result = False
        Finally
            fs.Close()
        End Try

        Return result
    End Function

    Public Shared Function SaveProject(ByVal filePath As String, ByVal project As clsProject) As Boolean
        ' Follows the same pattern as SaveConfig, applied to the whole project, including the file
        ' emptying and the exceptions thrown outside the Try.
        Dim fs As FileStream
        Dim serializer As New XmlSerializer(GetType(clsProject))
        fs = New FileStream(filePath, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim result As Boolean = False

        Try
            serializer.Serialize(fs, project)
            result = True
        Catch ex As Exception
            result = False
        Finally
            fs.Close()
        End Try

        Return result
    End Function

    Public Shared Function LoadProject(ByVal filePath As String, ByRef project As clsProject) As Boolean
        ' Follows the same pattern as LoadConfig: project changes only on success, and a missing
        ' file throws to the caller.
        Dim fs As FileStream
        Dim serializer As New XmlSerializer(GetType(clsProject))
        fs = New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.None)
        Dim result As Boolean = False

        Try
            project = CType(serializer.Deserialize(fs), clsProject)
            result = True
        Catch ex As Exception
            result = False
        Finally
            fs.Close()
        End Try

        Return result
    End Function

    Public Shared Function ImageToBase64(ByVal img As Image, ByVal format As ImageFormat) As String
        ' Saves the image in the given format into memory and returns those bytes as Base64. Using
        ' disposes the memory stream afterwards.
        Dim result As String

        Using ms As New MemoryStream()
            img.Save(ms, format)
            result = Convert.ToBase64String(ms.ToArray())
        End Using

        Return result
    End Function

    Public Shared Function Base64ToImage(ByVal base64String As String) As Image
        Dim img As Image
        ' Input that is not valid Base64 throws FormatException here, before any image is built.
        Dim imageBytes As Byte() = Convert.FromBase64String(base64String)
        Dim ms As New MemoryStream(imageBytes, 0, imageBytes.Length)

        ms.Write(imageBytes, 0, imageBytes.Length)
        ' The memory stream is left open, because an Image built from a stream needs that stream
        ' for its whole lifetime.
        img = Image.FromStream(ms, True)

        Return img
    End Function

    Public Shared Sub CopyChartToClipboard(ByVal chartC As Chart)

        'copy chart as image to the clipboard

        Dim ms As New MemoryStream
        ' The chart is rendered to BMP in memory, then read back as a Bitmap for the clipboard.
        chartC.SaveImage(ms, ImageFormat.Bmp)
        Dim bmp As New Bitmap(ms)

        ' SetDataObject without the copy flag does not keep the data on the clipboard after the
        ' application exits. Clipboard calls require an STA thread.
        Clipboard.SetDataObject(bmp)
    End Sub

#Region "SEARCH ARRAY MEMORY"

    Public Shared Sub LoadQueueFromFile()
        ' The queue is emptied first, so it always reflects the file alone. With no file, it stays
        ' empty.
        AppState.RecentFileQueue.Clear()
        Try
            Dim line As String
            ' Each line of the file becomes one entry, added in file order, so the first line is
            ' the oldest entry.
            Dim reader As New StreamReader(AppState.TemplatePath & StringTable.GetString90())
            line = reader.ReadLine()
            While line IsNot Nothing
                AppState.RecentFileQueue.Enqueue(line)
                line = reader.ReadLine()
            End While
            ' Any error, such as a missing file, is swallowed by the empty Catch, which can leave
            ' the queue empty or only partly filled.
            reader.Close()
        Catch ex As Exception
        End Try
    End Sub


    Public Shared Sub EnqueueAndSave(ByVal item As String)
        ' Reloads the queue from the file, adds the item, trims the queue and writes it back, so
        ' the file and AppState.RecentFileQueue match afterwards.
        Dim queueItem As String = String.Empty

        ' Reloading first means any in-memory change not yet written to the file is lost.
        LoadQueueFromFile()

        ' An item already present is not added again and keeps its old place, so re-opening a file
        ' does not move it to the newest end.
        If Not AppState.RecentFileQueue.Contains(item) Then
            AppState.RecentFileQueue.Enqueue(item)
        End If

        ' Drops the oldest entries until at most MaxRecentFiles remain. With MaxRecentFiles = 5
        ' and 6 entries, the first is removed.
        Do While AppState.RecentFileQueue.Count > AppState.MaxRecentFiles
            AppState.RecentFileQueue.Dequeue()
        Loop

        ' StreamWriter overwrites the file and writes one entry per line, oldest first, which is
        ' the same layout LoadQueueFromFile reads.
        Dim writer As New StreamWriter(AppState.TemplatePath & StringTable.GetString90())
        For Each queueItem In AppState.RecentFileQueue
            writer.WriteLine(queueItem)
        Next
        writer.Flush()
        writer.Close()

    End Sub

#End Region

#Region "Crypt - Decrypt"

    Public Shared Function EncodeBase64(ByVal texB As Byte()) As String
        ' Nothing throws ArgumentNullException. An empty array gives an empty string.
        If texB Is Nothing Then _
            Throw New ArgumentNullException(StringTable.GetString91())
        Return Convert.ToBase64String(texB)
    End Function

    Public Shared Function DecodeBase64(ByVal texB As String) As Byte()
        ' Nothing throws ArgumentNullException, and text that is not valid Base64 throws
        ' FormatException.
        If texB Is Nothing Then _
            Throw New ArgumentNullException(StringTable.GetString92())
        Return Convert.FromBase64String(texB)
    End Function

#End Region

#Region "DATES"

    Public Shared Function GetDayStart(ByVal sourceDate As DateTime) As DateTime
        ' Returns one second past midnight, not midnight. For example, 14:30 on a day becomes
        ' 00:00:01 on that same day.
        Return New DateTime(sourceDate.Year, sourceDate.Month, sourceDate.Day, 0, 0, 1)
    End Function

    Public Shared Function GetDayEnd(ByVal sourceDate As DateTime) As DateTime
        ' Returns 23:59:59 on the same day, with no milliseconds. GetLatestEndDate uses it so a
        ' task ending on a day covers that whole day.
        Return New DateTime(sourceDate.Year, sourceDate.Month, sourceDate.Day, 23, 59, 59)
    End Function

    Public Shared Function GetProgressLevel(ByVal task As clsTask) As Double
        ' Turns progress in 25 % steps into a level from 0 to 4.
        Dim tempD As Double = 0.0

        ' Any value outside the five steps, such as 60, falls through and returns 0.
        Select Case task.Progress
            Case 0 : tempD = 0.0
            Case 25 : tempD = 1.0
            Case 50 : tempD = 2.0
            Case 75 : tempD = 3.0
            Case 100 : tempD = 4.0
        End Select

        Return tempD
    End Function

#End Region

    Friend Shared Sub EnsureBrowserEmulationVersion()
        ' Reads the WebBrowser control's major version, maps it to a number and stores that number
        ' as a DWORD under a current-user registry key. The value is named after the running
        ' process.
        Dim tempLng As Integer

        Try
            ' A temporary WebBrowser is created only to read its version and is disposed at once.
            Using wbrW As New WebBrowser
                tempLng = wbrW.Version.Major
            End Using

            ' Version 11 and above map to 11001, 10 to 10001, 9 to 9999 and 8 to 8888; anything
            ' lower maps to 7000. For example, major version 12 gives 11001.
            If tempLng >= 11 Then
                tempLng = 11001
            ElseIf tempLng = 10 Then
                tempLng = 10001
            ElseIf tempLng = 9 Then
                tempLng = 9999
            ElseIf tempLng = 8 Then
                tempLng = 8888
            Else
                tempLng = 7000
            End If

            ' CreateSubKey opens the key when it already exists and creates it otherwise.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(StringTable.GetString93(), RegistryKeyPermissionCheck.ReadWriteSubTree)
                ' An existing value is never overwritten, so the number written on the first run
                ' stays after a later version change.
                If key.GetValue(Process.GetCurrentProcess.ProcessName & StringTable.GetString94()) Is Nothing Then
                    key.SetValue(Process.GetCurrentProcess.ProcessName & StringTable.GetString94(), tempLng, RegistryValueKind.DWord)
                End If
            End Using
        Catch ex As Exception
            ' Any failure, including registry access, is shown to the user with the full exception
            ' text instead of being thrown.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Public Shared Function GetEarliestStartDate() As Double
        ' Returns the earliest task start as an OLE Automation date, a Double in days.
        Dim earliest As Double = 0.0
        Dim tempD As Double = 0.0
        Dim tempDT As DateTime

        earliest = 0.0

        ' The first task seeds the minimum, so an empty task list throws here. Tasks(0) is visited
        ' again in the loop, which does not change the result.
        tempDT = Date.Parse(AppState.Project.Tasks(0).StartDate)
        earliest = tempDT.ToOADate
        ' For example, starts that parse to 45000.0 and 44990.0 give 44990.0.
        For Each task As clsTask In AppState.Project.Tasks

            tempDT = Date.Parse(task.StartDate)
            tempD = tempDT.ToOADate

            If tempD < earliest Then
                earliest = tempD
            End If
        Next

        Return earliest
    End Function

    Public Shared Function GetLatestEndDate() As Double
        ' Returns the latest task end as an OLE Automation date. Each end is moved to 23:59:59, so
        ' the result lies inside the last day, just under the next whole number.
        Dim latest As Double = 0.0
        Dim tempD As Double = 0.0
        Dim tempDT As DateTime

        latest = 0.0

        ' An empty task list throws here. Milestones use EndDate here, while GetProjectEnd uses
        ' their StartDate.
        tempDT = GetDayEnd(Date.Parse(AppState.Project.Tasks(0).EndDate))
        latest = tempDT.ToOADate
        For Each task As clsTask In AppState.Project.Tasks
            tempDT = GetDayEnd(Date.Parse(task.EndDate))
            tempD = tempDT.ToOADate

            If tempD > latest Then
                latest = tempD
            End If
        Next

        Return latest
    End Function

    ''' <summary>
    ''' Counts the start day as day one, so the result lies days - 1 days later. For example,
    ''' a start of the 10th with days = 5 gives the 14th. Values of 0 or less, and values of 4000 or
    ''' more, return the date unchanged.
    ''' </summary>
    Public Shared Function AddDaysSafe(ByVal sourceDate As DateTime, ByVal days As Integer) As DateTime
        Dim resultDate As DateTime
        resultDate = sourceDate

        'EVITA DI RAGGIUNGERE DATE DI TROPPO PER CRASHARE LA DLL DI GANTT
        If days > 0 And days < 4000 Then resultDate = resultDate.AddDays(days - 1)

        Return resultDate
    End Function

    ' traccia log
    Friend Shared Sub AppendLog(ByVal message As String, ByVal source As String)
        ' Formats a line as time, separator, source, two separator pieces and message, and adds it
        ' to AppState.LogMessages.
        Dim messS As New StringBuilder(String.Empty)

        ' Nothing is logged unless AppState.IsDirty is True; otherwise the message is dropped.
        If AppState.IsDirty Then

            '---- Messaggio Log
            messS.Append(DateTime.Now.ToLongTimeString)
            messS.Append(StringTable.GetString95())
            messS.Append(source)
            messS.Append(StringTable.GetString96())
            messS.Append(StringTable.GetString97())
            messS.Append(message)

            '---- Aggiungo messaggio al log
            AppState.LogMessages.Add(messS.ToString)

            '---- Svuoto cache temporanea log
            messS.Clear()
        End If
    End Sub

#Region "MDI Color Menu"

    Friend Shared Sub CreateColorPalette(ByVal ctlC As Control, ByVal numX As Integer, ByVal numY As Integer, ByVal colC() As Color, ByVal callH As EventHandler)


        ' Builds a single row of seven 30×30 colour swatches on ctlC, all sharing one Click
        ' handler.
        Dim tempY As Integer = 0
        Dim tempX As Integer = 0
        Dim iiX As Integer = 0
        Dim iiY As Integer = 0

        tempY = numY
        ' The outer loop runs only once, so the index (iiY * 7) + iiX is just 0 to 6, and colC
        ' needs at least seven entries.
        For iiY = 0 To 0
            tempX = numX
            For iiX = 0 To 6
                Dim newlblC1 As New PictureBox
                ' Setting Parent adds the swatch to ctlC's Controls.
                newlblC1.Parent = ctlC
                AddHandler newlblC1.Click, callH
                ' Each swatch carries its colour as BackColor, so the shared handler can tell them
                ' apart by the sender.
                newlblC1.BackColor = colC((iiY * 7) + iiX)
                newlblC1.Size = New Size(30, 30)
                ' Swatches sit side by side with no gap. With numX 10, they start at x = 10, 40,
                ' 70 and so on, up to 190.
                newlblC1.Location = New Point(tempX, tempY)
                newlblC1.BorderStyle = BorderStyle.None
                tempX += 30 + 0
            Next
            tempY += 30 + 0
        Next

    End Sub

#End Region


    Friend Shared Function IsNetworkReachable() As Boolean
        ' Returns True only when a network is available and a ping to the table host succeeds
        ' within 3000 ms.
        Dim ok As Boolean = False

        Dim pingSender As New Net.NetworkInformation.Ping
        Dim lastReply As Net.NetworkInformation.PingReply
        Dim tp As Integer = 3000
        lastReply = Nothing

        ' With no network available, no ping is sent.
        If My.Computer.Network.IsAvailable = True Then

            Try
                lastReply = pingSender.Send(StringTable.GetString98(), tp)
                If lastReply.Status = Net.NetworkInformation.IPStatus.Success Then
                    ok = True
                Else
                    ok = False
                End If

            Catch
                ' Any ping exception, such as a host name that cannot be resolved, gives False.
                ok = False
            End Try

        Else
            ok = False
        End If

        Return ok

    End Function

    Public Shared Function GetTaskDetailText(ByVal taskId As String) As String
        ' Builds six lines for the first task whose ID matches: subject, start, end, duration,
        ' milestone flag and progress. No match returns an empty string.
        Dim detail As New StringBuilder(String.Empty)

        For Each tempt As clsTask In AppState.Project.Tasks
            If tempt.ID = taskId Then
                detail.AppendLine(tempt.Subject)
                detail.AppendLine(StringTable.GetString99() & tempt.StartDate)
                detail.AppendLine(StringTable.GetString100() & tempt.EndDate)
                detail.AppendLine(tempt.DurationDays.ToString & StringTable.GetString101())
                detail.AppendLine(StringTable.GetString102() & tempt.IsMilestone.ToString)
                detail.AppendLine(tempt.Progress.ToString & StringTable.GetString103())
                Exit For
            End If
        Next

        Return detail.ToString

    End Function

    Private Shared Sub ShiftTaskDate(ByRef _taskCurrent As clsTask, ByVal operation As String, ByVal days As Integer)

        ' Moves either the start or the end of one task, but never lets the start pass the end.
        Dim tdT As DateTime
        tdT = New DateTime

        ' operation is upper-cased before matching, so only upper-case table strings can match,
        ' and any other text does nothing.
        Select Case operation.ToUpper
            Case StringTable.GetString104()
                tdT = CDate(_taskCurrent.StartDate)
                tdT = tdT.AddDays(days)
                ' The new start must be on or before the end. For example, with a start on the
                ' 10th and an end on the 12th, shifting the start by 3 gives the 13th, so the task
                ' is left unchanged.
                If tdT <= CDate(_taskCurrent.EndDate) Then _taskCurrent.StartDate = tdT.ToString(StringTable.GetString105())
            Case StringTable.GetString106()
                tdT = CDate(_taskCurrent.EndDate)
                tdT = tdT.AddDays(days)
                ' The new end must be on or after the start, so a large negative shift is refused
                ' without any error.
                If tdT >= CDate(_taskCurrent.StartDate) Then _taskCurrent.EndDate = tdT.ToString(StringTable.GetString105())
            Case Else
        End Select

    End Sub

    Public Shared Sub ShiftTaskDateById(ByVal tasks As List(Of clsTask), ByVal taskId As String, ByVal operation As String, ByVal days As Integer)
        ' An ID that matches no task is ignored.
        Dim tempTask As clsTask = Nothing

        tempTask = FindTaskById(tasks, taskId)
        If tempTask IsNot Nothing Then ShiftTaskDate(tempTask, operation, days)
    End Sub

    Public Shared Function IsMilestoneTask(ByVal tasks As List(Of clsTask), ByVal taskId As String) As Boolean
        ' Returns the milestone flag of the first task with the ID. No match, or an empty list,
        ' returns False.
        Dim isMilestone As Boolean = False
        Dim bt As clsTask

        bt = Nothing

        isMilestone = False
        For Each bt In tasks

            If bt.ID = taskId Then
                If bt.IsMilestone = True Then isMilestone = True Else isMilestone = False

                Exit For
            End If
        Next

        Return isMilestone
    End Function

#Region "DataGrid"

    Public Shared Sub AddTextColumn(ByRef dtgD As DataGridView, ByVal nomN As String, ByVal headH As String, ByVal widthI As Integer, ByVal visible As Boolean)
        ' Adds a text-box column by name and header, then sets its visibility and width by looking
        ' it up by that name.
        dtgD.Columns.Add(nomN, headH)
        dtgD.Columns(nomN).Visible = visible
        dtgD.Columns(nomN).Width = widthI
    End Sub

    Public Shared Sub AddAutoFillColumn(ByRef dtgD As DataGridView, ByVal nomN As String, ByVal headH As String, ByVal widthI As Integer, ByVal visible As Boolean, ByVal autoW As Boolean)
        ' Follows the same steps as AddTextColumn, but can also switch the column to fill mode.
        dtgD.Columns.Add(nomN, headH)
        dtgD.Columns(nomN).Visible = visible
        dtgD.Columns(nomN).Width = widthI
        ' In Fill mode the column shares out the grid's spare width, so the Width set above is
        ' only its starting size.
        If autoW Then dtgD.Columns(nomN).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Public Shared Sub AddImageColumn(ByRef dtgD As DataGridView, ByVal nomN As String, ByVal headH As String, ByVal widthI As Integer, ByVal visible As Boolean)
        ' The image column is named before it is added, so the name lookups below find it.
        Dim imageColumn As New DataGridViewImageColumn
        imageColumn.Name = nomN
        imageColumn.HeaderText = headH
        dtgD.Columns.Add(imageColumn)
        dtgD.Columns(nomN).Visible = visible
        dtgD.Columns(nomN).Width = widthI
    End Sub

    Public Shared Sub AddPriorityColumn(ByRef dtgD As DataGridView, ByVal nomN As String, ByVal headH As String, ByVal widthI As Integer, ByVal visible As Boolean)
        ' Uses the same steps as AddImageColumn, with the nsiDataGridViewPriorityColumn type.
        Dim priorityColumn As New nsiDataGridViewPriorityColumn
        priorityColumn.Name = nomN
        priorityColumn.HeaderText = headH
        dtgD.Columns.Add(priorityColumn)
        dtgD.Columns(nomN).Visible = visible
        dtgD.Columns(nomN).Width = widthI
    End Sub

    Public Shared Sub AddProgressColumn(ByRef dtgD As DataGridView, ByVal nomN As String, ByVal headH As String, ByVal widthI As Integer, ByVal visible As Boolean)
        ' Uses the same steps as AddImageColumn, with the nsiDataGridViewProgressColumn type.
        Dim progressColumn As New nsiDataGridViewProgressColumn
        progressColumn.Name = nomN
        progressColumn.HeaderText = headH
        dtgD.Columns.Add(progressColumn)
        dtgD.Columns(nomN).Visible = visible
        dtgD.Columns(nomN).Width = widthI
    End Sub

#End Region

    Public Shared Function FindTaskById(ByVal tasks As List(Of clsTask), ByVal taskId As String) As clsTask
        Dim bt As clsTask

        bt = Nothing

        ' Stops at the first ID that matches as text. No match, or an empty list, returns Nothing.
        For Each bt In tasks
            If bt.ID = taskId Then
                Return bt
            End If
        Next

        Return Nothing

    End Function


    Private Shared Function GetNextTask(ByVal tasks As List(Of clsTask), ByVal taskId As String) As clsTask
        Dim _taskT As clsTask
        Dim _orderO As Integer
        Dim _orderR As Integer
        Dim _IDD As String

        ' Finds the task with the smallest Order that is still greater than the given task's
        ' Order. For example, with orders 1, 4 and 7 and a start at 4, it returns the task at 7.
        _taskT = Nothing
        _orderO = 0
        _orderR = 0

        _IDD = String.Empty

        _orderR = Int32.MaxValue
        ' An ID that matches no task makes FindTaskById return Nothing, and reading Order then
        ' throws. MoveTask checks the ID before calling this method.
        _orderO = FindTaskById(tasks, taskId).Order

        For Each bt As clsTask In tasks
            ' Both comparisons are strict, so tasks with the same Order as the given task are
            ' skipped. When two tasks share the best Order, the one earlier in the list is kept.
            If bt.Order > _orderO And bt.Order < _orderR Then
                _orderR = bt.Order
                _IDD = bt.ID
            End If
        Next

        ' With no later task, _IDD stays empty and Nothing is returned.
        If _IDD <> String.Empty Then _taskT = FindTaskById(tasks, _IDD)

        Return _taskT
    End Function

    Private Shared Function GetPreviousTask(ByVal tasks As List(Of clsTask), ByVal taskId As String) As clsTask
        Dim _taskT As clsTask
        Dim _orderO As Integer
        Dim _orderR As Integer
        Dim _IDD As String

        ' Mirrors GetNextTask, picking the largest Order below the given one. With orders 1, 4 and
        ' 7, starting at 4 returns the task at 1.
        _taskT = Nothing
        _orderO = 0
        _orderR = 0

        _IDD = String.Empty

        ' The search starts from Int32.MinValue so that any lower Order replaces it.
        _orderR = Int32.MinValue
        _orderO = FindTaskById(tasks, taskId).Order

        For Each bt As clsTask In tasks
            If bt.Order < _orderO And bt.Order > _orderR Then
                _orderR = bt.Order
                _IDD = bt.ID
            End If
        Next

        If _IDD <> String.Empty Then _taskT = FindTaskById(tasks, _IDD)

        Return _taskT

    End Function

    Private Shared Sub SwapTaskOrder(ByRef _taskS As clsTask, ByRef _taskD As clsTask)
        ' Only the two Order fields are exchanged; the list positions stay the same. For example,
        ' orders 3 and 5 become 5 and 3.
        Dim _orderD As Integer = 0

        _orderD = _taskS.Order
        _taskS.Order = _taskD.Order
        _taskD.Order = _orderD
    End Sub

    Public Shared Function HasTaskId(ByVal tasks As List(Of clsTask), ByVal taskId As String) As Boolean
        ' Returns True at the first task with a matching ID. An empty list returns False.
        Dim found As Boolean = False

        For Each bt As clsTask In tasks
            If bt.ID = taskId Then
                found = True
                Exit For
            Else
                found = False
            End If
        Next

        Return found
    End Function

    Private Shared Sub ShiftTaskDays(ByRef task As clsTask, ByVal days As Integer)
        Dim tdT As DateTime
        ' Moves both dates by the same number of days, so the duration stays the same. A days
        ' value of 0 leaves the task untouched.
        tdT = New DateTime

        ' A forward move writes the end first; a backward move writes the start first. For
        ' example, a start on the 10th and an end on the 12th moved by -1 become the 9th and the
        ' 11th.
        If days > 0 Then

            tdT = CDate(task.EndDate)
            tdT = tdT.AddDays(days)
            task.EndDate = tdT.ToString(StringTable.GetString105())

            tdT = CDate(task.StartDate)
            tdT = tdT.AddDays(days)
            task.StartDate = tdT.ToString(StringTable.GetString105())
        ElseIf days < 0 Then
            tdT = CDate(task.StartDate)
            tdT = tdT.AddDays(days)
            task.StartDate = tdT.ToString(StringTable.GetString105())

            tdT = CDate(task.EndDate)
            tdT = tdT.AddDays(days)
            task.EndDate = tdT.ToString(StringTable.GetString105())
        End If

    End Sub

    '------------------------ GESTIONE SCAMBIO TASKS SU GANTT
    Public Shared Sub MoveTask(ByVal tasks As List(Of clsTask), ByVal taskId As String, ByVal operation As String)
        ' Moves a task up or down in Order, or shifts its dates by one day, depending on which
        ' table string operation equals.
        Dim _taskT As clsTask = Nothing
        Dim _taskA As clsTask = Nothing

        ' A name matching none of the four operations does nothing. Moving the first task up, or
        ' the last task down, or a task ID that no task has, also does nothing.
        If FindTaskById(tasks, taskId) Is Nothing Then Exit Sub
        ' Moving up swaps Order with the nearest lower task. For example, with A at 3 and B at 5,
        ' moving B up leaves B at 3 and A at 5.
        If operation = StringTable.GetString107() Then
            '-------------SALE IN ALTO NELL'ORDINE DEI TASKS
            _taskT = GetPreviousTask(tasks, taskId)
            _taskA = FindTaskById(tasks, taskId)

            ' The previous task is Nothing for the first task, so the swap is skipped.
            If _taskT IsNot Nothing And _taskA IsNot Nothing Then SwapTaskOrder(_taskT, _taskA)

        ElseIf operation = StringTable.GetString108() Then
            '-------------SCENDE IN BASSO NELL'ORDINE DEI TASKS
            _taskT = FindTaskById(tasks, taskId)
            _taskA = GetNextTask(tasks, taskId)

            If _taskT IsNot Nothing And _taskA IsNot Nothing Then SwapTaskOrder(_taskT, _taskA)

        ElseIf operation = StringTable.GetString109() Then
            '-------------INDIETRO CON I GIORNI
            _taskT = FindTaskById(tasks, taskId)
            ' Moves both dates one day earlier through ShiftTaskDays. Unlike ShiftTaskDate, no
            ' start-versus-end check is needed, because both dates move together.
            ShiftTaskDays(_taskT, -1)
        ElseIf operation = StringTable.GetString110() Then
            '-------------AVANTI CON I GIORNI
            _taskT = FindTaskById(tasks, taskId)
            ' Moves both dates one day later.
            ShiftTaskDays(_taskT, 1)
        End If

    End Sub

    Public Shared Function GetProjectStart(ByVal tasks As List(Of clsTask)) As DateTime

        ' Returns the earliest StartDate among the tasks, milestones included.
        Dim minDate As DateTime

        ' Starting from MaxValue means an empty list returns DateTime.MaxValue.
        minDate = DateTime.MaxValue

        Dim currentTask As clsTask
        Dim currentDate As DateTime

        For Each currentTask In tasks
            currentDate = CDate(currentTask.StartDate)
            If currentDate.CompareTo(minDate) = -1 Then
                minDate = currentDate
            End If
        Next

        Return minDate
    End Function

    Friend Shared Sub EnableDoubleBuffering(ByRef dtgD As DataGridView)
        ' Uses reflection to set a non-public instance property, named in the string table, to
        ' True on the grid. If no such property exists, pi is Nothing and SetValue throws.
        Dim controlType As Type = dtgD.GetType()

        ' Retrieve this property from the type
        Dim pi As System.Reflection.PropertyInfo = controlType.GetProperty(StringTable.GetString111(), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)

        ' Set this property to true
        pi.SetValue(dtgD, True, Nothing)
    End Sub

    Friend Shared Sub EnableDoubleBuffering(ByRef chartC As Chart)
        ' Does the same for a Chart, using the same property name.
        Dim controlType As Type = chartC.GetType()

        ' Retrieve this property from the type
        Dim pi As System.Reflection.PropertyInfo = controlType.GetProperty(StringTable.GetString111(), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)

        ' Set this property to true
        pi.SetValue(chartC, True, Nothing)
    End Sub

#Region "GESTIONE DATE DEI TASK SUL PLANNER"

    ' Definizione data POSITIVA su Planner
    Public Shared Function GetProjectEnd(ByVal tasks As List(Of clsTask)) As DateTime

        ' Returns the latest end date, but takes StartDate for milestones. An empty list returns
        ' DateTime.MinValue.
        Dim maxDate As DateTime

        maxDate = DateTime.MinValue

        Dim currentTask As clsTask
        Dim currentDate As DateTime

        For Each currentTask In tasks
            ' A milestone counts by its start, so its DurationDays does not push the project end
            ' later.
            If currentTask.IsMilestone = True Then
                currentDate = CDate(currentTask.StartDate)
            Else
                currentDate = CDate(currentTask.EndDate)
            End If
            If currentDate.CompareTo(maxDate) = 1 Then
                maxDate = currentDate
            End If
        Next

        Return maxDate
    End Function

    Public Shared Function GetProjectDurationDays(ByVal tasks As List(Of clsTask)) As Integer
        '---------Sottrae la data minima a quella massima e ritorna il nr dei giorni di differenza

        Dim startDate As DateTime
        Dim endDate As DateTime
        ' Gives the whole days between GetProjectStart and GetProjectEnd. For example, a start on
        ' the 10th and an end on the 25th give 15; the end day itself is not counted.
        Dim days As Integer = 0

        ' With an empty list, the start is MaxValue and the end is MinValue, so the result is a
        ' very large negative number.
        startDate = GetProjectStart(tasks)
        endDate = GetProjectEnd(tasks)

        Dim span As TimeSpan
        span = endDate.Subtract(startDate)

        ' Days drops any leftover hours instead of rounding them.
        days = span.Days

        Return days

    End Function

#End Region

    Friend Shared Sub ExportChartImage(ByVal cKTB As Chart)
        ' Saves the chart to a user-chosen file. The image format is picked from the file name's
        ' ending.
        Dim dlg As New SaveFileDialog
        dlg.Filter = StringTable.GetString112()
        ' FilterIndex counts from 1, so 2 preselects the second entry in the filter list.
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = DialogResult.OK Then

            Dim imageFormat As ChartImageFormat = ChartImageFormat.Bmp
            ' EndsWith compares case-sensitively, so a name ending in none of the six table
            ' suffixes, including one in different case, is saved as Bmp.
            If dlg.FileName.EndsWith(StringTable.GetString113()) Then
                imageFormat = ChartImageFormat.Bmp
            ElseIf dlg.FileName.EndsWith(StringTable.GetString114()) Then
                imageFormat = ChartImageFormat.Jpeg
            ElseIf dlg.FileName.EndsWith(StringTable.GetString115()) Then
                imageFormat = ChartImageFormat.Emf
            ElseIf dlg.FileName.EndsWith(StringTable.GetString116()) Then
                imageFormat = ChartImageFormat.Gif
            ElseIf dlg.FileName.EndsWith(StringTable.GetString117()) Then
                imageFormat = ChartImageFormat.Png
            ElseIf dlg.FileName.EndsWith(StringTable.GetString118()) Then
                imageFormat = ChartImageFormat.Tiff
            End If

            ' Runs only after the user confirms with OK; a cancelled dialog writes nothing.
            cKTB.SaveImage(dlg.FileName, imageFormat)

        End If

    End Sub

End Class
