' Defines the XML-serializable data model: a settings object, and a project that owns lists of
' tasks, resources, categories and groups. Each class has a public parameterless constructor that
' fills defaults, and XmlSerializer runs it before overwriting members with the stored elements.
' Images, colors and free-text notes are kept under XmlIgnore and stored through paired string or
' CDATA properties; their getters encode on save and their setters decode on load. Tasks sort by
' Order through CompareTo, and the project raises PropertyChanged only when a caller invokes
' Update.
Imports App.Dialogs
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports App

Namespace Global.MyGANTT.NORREMEX
    ''' <summary>
    ''' The model types are nested inside this class, so outside code names them as
    ''' clsCLASSES.clsProject, clsCLASSES.clsTask and so on.
    ''' </summary>
    Public Class clsCLASSES

#Region "Configuration Class"

        ''' <summary>
        ''' Settings stored under a Config root element. For any element missing from a loaded file,
        ''' the value set by the parameterless constructor stays in force.
        ''' </summary>
        <Serializable()>
        <XmlRoot("Config")>
        Public NotInheritable Class clsConfig
            Public Property Language As String
            Public Property Currency As String
            Public Property DateFormat As String
            Public Property ShowHome As Boolean
            ''' <summary>
            ''' Serialized form of Logo. On save the getter renders the image as PNG text through
            ''' AppHelpers.ImageToBase64 and wraps it in a CDATA node; on load the setter turns the
            ''' node's text back into an image.
            ''' </summary>
            <XmlElement("Logo")>
            Public Property LogoCDATA As XmlCDataSection
                Get
                    ' The XmlDocument only serves as a factory for the CDATA node and is not kept
                    ' after the getter returns.
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.ImageToBase64(Logo, ImageFormat.Png)
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Logo = AppHelpers.Base64ToImage(value.Value)
                End Set
            End Property
            ''' <summary>
            ''' Image cannot be written by XmlSerializer, so it is excluded here and carried by
            ''' LogoCDATA instead.
            ''' </summary>
            <XmlIgnore()>
            Public Property Logo As Image
            ''' <summary>
            ''' This also runs on every deserialization, so these defaults remain only where the
            ''' loaded XML has no matching element.
            ''' </summary>
            Public Sub New()
                Language = StringTable.GetString736()
                Currency = StringTable.GetString69()
                DateFormat = StringTable.GetString737()
                ShowHome = True
                Logo = AppIcons.ProjectLogo()
            End Sub
            ''' <summary>
            ''' Chains to the default constructor first, so the supplied image replaces the default
            ''' logo after all other defaults are in place.
            ''' </summary>
            Public Sub New(ByVal Lg As Image)
                Me.New()
                Logo = Lg
            End Sub
        End Class

#End Region

#Region "Project Class"

        ''' <summary>
        ''' Class: clsProject
        ''' </summary>
        <Serializable(), XmlRoot("Project")>
        Public NotInheritable Class clsProject
            Implements INotifyPropertyChanged
            Implements IDisposable
            ''' <summary>
            ''' The auto-implemented properties below do not raise this event when assigned. A
            ''' caller that changes a property must call Update with its name to notify listeners.
            ''' </summary>
            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
            ''' <summary>
            ''' Guards Dispose(Boolean) so the lists are released once; after the first call,
            ''' further calls change nothing.
            ''' </summary>
            Private Disposed As Boolean = False
            ''' <summary>
            ''' Uppercase GUID string assigned by the constructor. Reset leaves it unchanged, so a
            ''' reset project keeps its identity.
            ''' </summary>
            Public Property ID As String
            Public Property Code As String
            Public Property IsPrivate As Boolean
            Public Property Name As String
            Public Property Organization As String
            Public Property Owner As String
            Public Property BudgetEstimated As Double
            Public Property BudgetSpent As Double
            Public Property BudgetFinal As Double
            Public Property TotalTimeEstimated As Integer
            Public Property TotalTimeSpent As Integer
            Public Property TotalTimeFinal As Integer
            Public Property Description As String
            Public Property Version As String
            Public Property Link As String
            ''' <summary>
            ''' The note is saved as its UTF-8 bytes passed through AppHelpers.EncodeBase64, and is
            ''' restored by DecodeBase64 followed by UTF-8 decoding, so the two helpers must stay
            ''' inverse of each other. Encoding.UTF8.GetBytes throws if Note is Nothing; Reset sets
            ''' it to String.Empty.
            ''' </summary>
            <XmlElement("Note")>
            Public Property NoteCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.EncodeBase64(System.Text.Encoding.UTF8.GetBytes(Note))
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    ' Runs during deserialization only when a Note element exists; otherwise Note
                    ' keeps the String.Empty set by Reset.
                    Note = System.Text.Encoding.UTF8.GetString(AppHelpers.DecodeBase64(value.Value))
                End Set
            End Property
            <XmlIgnore()>
            Public Property Note As String
            ''' <summary>
            ''' Each list is written as a wrapper element (Tasks, Resources, Categories, Groups)
            ''' holding one child element per item, with the child named by XmlArrayItem.
            ''' </summary>
            <XmlArrayItem("Task"), XmlArray("Tasks")> Public Property Tasks As List(Of clsTask)
            <XmlArrayItem("Resource"), XmlArray("Resources")> Public Property Resources As List(Of clsResource)
            <XmlArray("Categories"), XmlArrayItem("Category")> Public Property Categories As List(Of clsCategory)
            <XmlArrayItem("Group"), XmlArray("Groups")> Public Property Groups As List(Of clsGroup)
            ''' <summary>
            ''' The same PNG-in-CDATA round trip as the settings logo.
            ''' </summary>
            <XmlElement("Logo")>
            Public Property LogoCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.ImageToBase64(Logo, ImageFormat.Png)
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Logo = AppHelpers.Base64ToImage(value.Value)
                End Set
            End Property
            <XmlIgnore()>
            Public Property Logo As Image
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New()
                ' Every instance gets a fresh GUID. When the project is loaded from XML, the
                ' stored ID element then overwrites it.
                ID = Guid.NewGuid.ToString.ToUpper
                Tasks = New List(Of clsTask)
                Resources = New List(Of clsResource)
                Categories = New List(Of clsCategory)
                Groups = New List(Of clsGroup)
                ' The lists must exist before this call, because Reset clears them and would throw
                ' NullReferenceException on Nothing.
                Reset()
            End Sub
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New(ByVal Name As String)
                ' Me.New runs Reset, which assigns the default name, so the argument is set
                ' afterwards in order to win.
                Me.New()
                Me.Name = Name
            End Sub
            ''' <summary>
            ''' Reset all project properties
            ''' </summary>
            Public Sub Reset()
                ' Restores every editable field to its default and empties the four lists in
                ' place. The same list instances and the ID are kept.
                Code = String.Empty
                Name = StringTable.GetString82()
                IsPrivate = False
                Organization = StringTable.GetString75()
                Owner = StringTable.GetString75()
                BudgetEstimated = 0
                BudgetSpent = 0
                BudgetFinal = 0
                TotalTimeEstimated = 0
                TotalTimeSpent = 0
                TotalTimeFinal = 0
                Description = String.Empty
                Version = StringTable.GetString738()
                Link = StringTable.GetString739()
                Note = String.Empty
                Logo = AppIcons.ProjectLogo()
                Tasks.Clear()
                Resources.Clear()
                Categories.Clear()
                Groups.Clear()
            End Sub
            Public Overrides Function ToString() As String
                Dim SB As New StringBuilder(String.Empty)
                Return SB.ToString
            End Function
            ''' <summary>
            ''' Raise a PropertyChanged event
            ''' </summary>
            Private Sub NotifyPropertyChanged(ByVal S As String)
                ' In VB, RaiseEvent does nothing when no handler is attached, so no Nothing check
                ' is needed.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(S))
            End Sub
            ''' <summary>
            ''' Raise a PropertyChanged event
            ''' </summary>
            Public Sub Update(ByVal S As String)
                ' Public entry point for change notification. By the PropertyChangedEventArgs
                ' convention, S is the changed property's name, or String.Empty to signal that all
                ' properties changed.
                NotifyPropertyChanged(S)
            End Sub
            ''' <summary>
            ''' Dispose class resources
            ''' </summary>
            Protected Sub Dispose(ByVal disposing As Boolean)
                ' The lists are cleared only when called from Dispose(), where disposing is True.
                ' In either case all four references are dropped, so any later use of the
                ' collections, Reset included, throws NullReferenceException.
                If Not Disposed Then
                    If (disposing) Then
                        Resources.Clear()
                        Tasks.Clear()
                    End If
                    Resources = Nothing
                    Tasks = Nothing
                    Categories = Nothing
                    Groups = Nothing
                End If
                Disposed = True
            End Sub
            ''' <summary>
            ''' Dispose class resources
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose
                Dispose(True)
                ' Standard dispose pattern: tells the garbage collector that no finalization work
                ' remains for this instance.
                GC.SuppressFinalize(Me)
            End Sub
        End Class

#End Region

#Region "Task Class"

        ''' <summary>
        ''' One schedule row. Dates and times are held as strings, so their format follows the
        ''' culture that produced them; the constructors that compute EndDate parse StartDate with
        ''' Date.Parse under the current culture.
        ''' </summary>
        <Serializable()>
        <XmlRoot("Task")>
        Public NotInheritable Class clsTask
            Implements IComparable(Of clsTask)
            Public Property ID As String
            Public Property IDP As String
            Public Property Code As String
            Public Property Subject As String
            Public Property Owner As String
            ''' <summary>
            ''' Sort key used by CompareTo.
            ''' </summary>
            Public Property Order As Integer
            Public Property Level As Integer
            Public Property WBS As String
            Public Property StartDate As String
            Public Property StartTime As String
            Public Property DurationDays As Integer
            Public Property DurationHours As Integer
            Public Property EndDate As String
            Public Property EndTime As String
            Public Property Resource As String
            Public Property AssignedTo As String
            Public Property Group As String
            Public Property Category As String
            ''' <summary>
            ''' Being a Byte, this can range from 0 to 255; nothing in this class limits it to 100.
            ''' </summary>
            Public Property Progress As Byte
            Public Property IsMilestone As Boolean
            Public Property Status As String
            Public Property Priority As Integer
            <XmlIgnore()>
            Public Property TaskColor As Color
            ''' <summary>
            ''' ColorTranslator.ToHtml writes a named color by its name (Color.DodgerBlue becomes
            ''' "DodgerBlue") and other colors as #RRGGBB, dropping alpha. A translucent color
            ''' therefore comes back opaque after a save and load.
            ''' </summary>
            <XmlElement("TaskColor")>
            Public Property TaskColorXML As String
                Get
                    Return ColorTranslator.ToHtml(TaskColor)
                End Get
                Set(value As String)
                    ' FromHtml accepts both forms: "DodgerBlue" maps back to the named color, and
                    ' "#0094FF" maps to RGB 0, 148, 255 with full opacity.
                    TaskColor = ColorTranslator.FromHtml(value)
                End Set
            End Property
            Public Property TaskType As String
            Public Property Link As String
            Public Property Counter As Integer
            Public Property DurationIncidencePerc As Double
            Public Property CumulativeDurationIncidencePerc As Double
            ''' <summary>
            ''' The same UTF-8 and Base64 CDATA round trip as the project note.
            ''' </summary>
            <XmlElement("Note")>
            Public Property NoteCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.EncodeBase64(System.Text.Encoding.UTF8.GetBytes(Note))
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Note = System.Text.Encoding.UTF8.GetString(AppHelpers.DecodeBase64(value.Value))
                End Set
            End Property
            <XmlIgnore()>
            Public Property Note As String
            Public Sub New()
                ' Subject starts as the ID, so a new task shows a non-empty subject until one is
                ' given.
                ID = Guid.NewGuid.ToString.ToUpper
                IDP = String.Empty
                Code = String.Empty
                Subject = ID
                Owner = String.Empty
                Order = 0
                Level = 0
                WBS = String.Empty
                ' Today's date as a culture-formatted short date. EndDate copies it, which matches
                ' a one-day duration whose start and end fall on the same day.
                StartDate = Date.Today.ToShortDateString
                StartTime = String.Empty
                DurationDays = 1
                DurationHours = 0
                EndDate = StartDate
                EndTime = String.Empty
                Resource = StringTable.GetString75()
                AssignedTo = StringTable.GetString75()
                Group = StringTable.GetString75()
                Category = StringTable.GetString75()
                Progress = 0
                IsMilestone = False
                Status = String.Empty
                Priority = 0
                TaskColor = Color.DodgerBlue
                TaskType = String.Empty
                Counter = 0
                DurationIncidencePerc = 0.0
                CumulativeDurationIncidencePerc = 0.0
                Link = String.Empty
                Note = String.Empty
            End Sub
            ''' <summary>
            ''' EndDate is inclusive: the last day is the start plus DU minus 1 days. For a start on
            ''' the 10th and DU = 3, AddDays(2) gives the 12th, and DU = 1 gives the start day
            ''' itself. SD must parse under the current culture, or Date.Parse throws
            ''' FormatException.
            ''' </summary>
            Public Sub New(ByVal SJ As String, ByVal SD As String, ByVal DU As Integer, ByVal PR As Byte, ByVal ORD As Integer)
                Me.New()
                Subject = SJ
                StartDate = SD
                DurationDays = DU
                EndDate = CStr(Date.Parse(StartDate).AddDays(DU - 1))
                Progress = PR
                Order = ORD
            End Sub
            ''' <summary>
            ''' Here the priority PRT comes before the order ORD in the argument list, while the
            ''' call below passes ORD last.
            ''' </summary>
            Public Sub New(ByVal SJ As String, ByVal SD As String, ByVal DU As Integer, ByVal PRS As Byte, ByVal PRT As Integer, ByVal ORD As Integer)
                Me.New(SJ, SD, DU, PRS, ORD)
                Priority = PRT
            End Sub
            ''' <summary>
            ''' Builds on the five-argument constructor for subject, start, duration, end, progress
            ''' and order, then applies color, type and milestone flag.
            ''' </summary>
            Public Sub New(ByVal ORD As Integer, ByVal SJ As String, ByVal SD As String, ByVal DU As Integer, ByVal TC As Color, ByVal TT As String, ByVal IM As Boolean, ByVal PR As Byte, ByVal RE As String)
                Me.New(SJ, SD, DU, PR, ORD)
                EndDate = CStr(Date.Parse(StartDate).AddDays(DU - 1))
                TaskColor = TC
                TaskType = TT
                IsMilestone = IM
                ' VB string equality treats Nothing as equal to String.Empty, so both Nothing and
                ' an empty RE fall back to the default resource string.
                If RE = String.Empty Then
                    Resource = StringTable.GetString75()
                Else
                    Resource = RE
                End If
            End Sub
            ''' <summary>
            ''' Applies all nine-argument values first, then sets Priority.
            ''' </summary>
            Public Sub New(ByVal ORD As Integer, ByVal SJ As String, ByVal SD As String, ByVal DU As Integer, ByVal TC As Color, ByVal TT As String, ByVal IM As Boolean, ByVal PRS As Byte, ByVal PRT As Integer, ByVal RE As String)
                Me.New(ORD, SJ, SD, DU, TC, TT, IM, PRS, RE)
                Priority = PRT
            End Sub
            ''' <summary>
            ''' Emits ID and Subject, each followed by the StringTable.GetString740 separator, and
            ''' then a line break, giving one line per task. Values are appended as they are, with
            ''' no quoting or escaping.
            ''' </summary>
            Public Function ToCSV() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Clear()
                SB.Append(ID)
                SB.Append(StringTable.GetString740)
                SB.Append(Subject)
                SB.Append(StringTable.GetString740)
                SB.AppendLine()
                Return SB.ToString
            End Function
            ''' <summary>
            ''' Builds a labeled one-line description from StringTable captions. TaskColor goes
            ''' through Color.ToString, so it reads like "Color [DodgerBlue]" rather than the HTML
            ''' form used in XML.
            ''' </summary>
            Public Overrides Function ToString() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Append(StringTable.GetString741)
                SB.Append(ID)
                SB.Append(StringTable.GetString742)
                SB.Append(Order.ToString)
                SB.Append(StringTable.GetString743)
                SB.Append(Subject)
                SB.Append(StringTable.GetString744)
                SB.Append(StartDate)
                SB.Append(StringTable.GetString745)
                SB.Append(DurationDays.ToString)
                SB.Append(StringTable.GetString746)
                SB.Append(EndDate)
                SB.Append(StringTable.GetString747)
                SB.Append(TaskColor)
                SB.Append(StringTable.GetString748)
                SB.Append(TaskType)
                SB.Append(StringTable.GetString749)
                SB.Append(IsMilestone.ToString)
                SB.Append(StringTable.GetString750)
                SB.Append(Progress.ToString + StringTable.GetString103)
                Return SB.ToString
            End Function
            ''' <summary>
            ''' Orders by ascending Order, so List.Sort puts lower numbers first; for example, Order
            ''' 2 against 5 returns -1. Equal orders return 0, and because List.Sort is not stable,
            ''' such tasks may swap places. other must not be Nothing.
            ''' </summary>
            Public Function CompareTo(other As clsTask) As Integer Implements IComparable(Of clsTask).CompareTo
                If Order = other.Order Then
                    Return 0
                ElseIf Order < other.Order Then
                    Return -1
                Else
                    Return 1
                End If
            End Function
        End Class

#End Region

#Region "Resource Class"

        ''' <summary>
        ''' A resource that tasks can refer to, with a display color, a unit cost, a picture and a
        ''' note.
        ''' </summary>
        <Serializable()>
        <XmlRoot("Resource")>
        Public NotInheritable Class clsResource
            Public Property ID As String
            Public Property Code As String
            Public Property Name As String
            Public Property Email As String
            Public Property Link As String
            Public Property Manager As String
            <XmlIgnore()>
            Public Property ResourceColor As Color
            ''' <summary>
            ''' The same HTML color round trip as the task color. The default FromArgb(0, 148, 255)
            ''' is written as "#0094FF".
            ''' </summary>
            <XmlElement("ResourceColor")>
            Public Property ResourceColorXML As String
                Get
                    Return ColorTranslator.ToHtml(ResourceColor)
                End Get
                Set(value As String)
                    ResourceColor = ColorTranslator.FromHtml(value)
                End Set
            End Property
            Public Property UnitCost As Decimal
            ''' <summary>
            ''' XmlIgnore keeps the four totals out of saved files. After loading they hold the zero
            ''' values set by the constructor until something assigns them.
            ''' </summary>
            <XmlIgnore()>
            Public Property TotalCost As Decimal
            <XmlIgnore()>
            Public Property TotalDurationDays As Integer
            <XmlIgnore()>
            Public Property TotalDurationHours As Integer
            <XmlIgnore()>
            Public Property TotalTasks As Integer
            ''' <summary>
            ''' The same PNG-in-CDATA round trip as the project logo.
            ''' </summary>
            <XmlElement("Picture")>
            Public Property PictureCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.ImageToBase64(Picture, ImageFormat.Png)
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Picture = AppHelpers.Base64ToImage(value.Value)
                End Set
            End Property
            <XmlIgnore()>
            Public Property Picture As Image
            ''' <summary>
            ''' The same UTF-8 and Base64 CDATA round trip as the project note.
            ''' </summary>
            <XmlElement("Note")>
            Public Property NoteCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.EncodeBase64(System.Text.Encoding.UTF8.GetBytes(Note))
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Note = System.Text.Encoding.UTF8.GetString(AppHelpers.DecodeBase64(value.Value))
                End Set
            End Property
            <XmlIgnore()>
            Public Property Note As String
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New()
                ' Each new resource gets a fresh uppercase GUID; a loaded ID element replaces it.
                ID = System.Guid.NewGuid.ToString.ToUpper
                Code = String.Empty
                Name = String.Empty
                Email = String.Empty
                Link = String.Empty
                Manager = String.Empty
                ResourceColor = Color.FromArgb(0, 148, 255)
                UnitCost = Decimal.Zero
                TotalCost = Decimal.Zero
                TotalDurationDays = 0
                TotalDurationHours = 0
                TotalTasks = 0
                Picture = AppIcons.ResourcePicture()
                Note = String.Empty
            End Sub
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New(ByVal N As String)
                Me.New()
                Name = N
            End Sub
            ''' <summary>
            ''' Three-level chain: defaults first, then the name, then color and unit cost.
            ''' </summary>
            Public Sub New(ByVal N As String, ByVal C As Color, ByVal U As Decimal)
                Me.New(N)
                ResourceColor = C
                UnitCost = U
            End Sub
            Public Sub Elaborate()
            End Sub
            ''' <summary>
            ''' Formats UnitCost with the numeric format string from StringTable.GetString753.
            ''' </summary>
            Public Overrides Function ToString() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Append(StringTable.GetString741)
                SB.Append(ID)
                SB.Append(StringTable.GetString751)
                SB.Append(Name)
                SB.Append(StringTable.GetString752)
                SB.Append(UnitCost.ToString(StringTable.GetString753))
                Return SB.ToString
            End Function
        End Class

#End Region

#Region "Category Class"

        ''' <summary>
        ''' A named, colored label with a note. clsGroup below has the same shape and the same
        ''' serialization.
        ''' </summary>
        <Serializable()>
        <XmlRoot("Category")>
        Public NotInheritable Class clsCategory
            Public Property ID As String
            Public Property Name As String
            <XmlIgnore()>
            Public Property ItemColor As Color
            ''' <summary>
            ''' Stored as an HTML color string; named colors keep their name, and others become
            ''' #RRGGBB without alpha.
            ''' </summary>
            <XmlElement("ItemColor")>
            Public Property ItemColorXML As String
                Get
                    Return ColorTranslator.ToHtml(ItemColor)
                End Get
                Set(value As String)
                    ItemColor = ColorTranslator.FromHtml(value)
                End Set
            End Property
            <XmlElement("Note")>
            Public Property NoteCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.EncodeBase64(System.Text.Encoding.UTF8.GetBytes(Note))
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Note = System.Text.Encoding.UTF8.GetString(AppHelpers.DecodeBase64(value.Value))
                End Set
            End Property
            <XmlIgnore()>
            Public Property Note As String
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New()
                ID = System.Guid.NewGuid.ToString.ToUpper
                Name = String.Empty
                ItemColor = Color.FromArgb(0, 148, 255)
                Note = String.Empty
            End Sub
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New(ByVal CTG As String)
                Me.New()
                Name = CTG
            End Sub
            Public Sub New(ByVal CTG As String, ByVal COL As Color)
                Me.New(CTG)
                ItemColor = COL
            End Sub
            ''' <summary>
            ''' Each overload calls the one with one fewer argument, so the defaults, then the name,
            ''' then the color, then the note are applied in that order.
            ''' </summary>
            Public Sub New(ByVal CTG As String, ByVal COL As Color, ByVal NT As String)
                Me.New(CTG, COL)
                Note = NT
            End Sub
            Public Sub Elaborate()
            End Sub
            ''' <summary>
            ''' Shows the color through ItemColorXML, so it reads as the same HTML string that is
            ''' saved.
            ''' </summary>
            Public Overrides Function ToString() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Append(StringTable.GetString741)
                SB.Append(ID)
                SB.Append(StringTable.GetString754)
                SB.Append(Name)
                SB.Append(StringTable.GetString747)
                SB.Append(ItemColorXML)
                SB.Append(StringTable.GetString755)
                SB.Append(Note)
                Return SB.ToString
            End Function
            ''' <summary>
            ''' Writes four fields, ID, Name, HTML color and Note, each followed by the separator,
            ''' the last one included. Unlike clsTask.ToCSV no line break is added, so callers must
            ''' put one between rows; Note is copied raw, with any line breaks or separators inside
            ''' it.
            ''' </summary>
            Public Function ToCSV() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Append(ID)
                SB.Append(StringTable.GetString740)
                SB.Append(Name)
                SB.Append(StringTable.GetString740)
                SB.Append(ItemColorXML)
                SB.Append(StringTable.GetString740)
                SB.Append(Note)
                SB.Append(StringTable.GetString740)
                Return SB.ToString
            End Function
        End Class

#End Region

#Region "Group Class"

        ''' <summary>
        ''' Same structure and serialization as clsCategory: an ID, a name, an HTML-stored color and
        ''' a Base64 note.
        ''' </summary>
        <Serializable()>
        <XmlRoot("Group")>
        Public NotInheritable Class clsGroup
            Public Property ID As String
            Public Property Name As String
            <XmlIgnore()>
            Public Property ItemColor As Color
            <XmlElement("ItemColor")>
            Public Property ItemColorXML As String
                Get
                    Return ColorTranslator.ToHtml(ItemColor)
                End Get
                Set(value As String)
                    ItemColor = ColorTranslator.FromHtml(value)
                End Set
            End Property
            <XmlElement("Note")>
            Public Property NoteCDATA As XmlCDataSection
                Get
                    Dim P As New XmlDocument
                    Dim B64 As String = AppHelpers.EncodeBase64(System.Text.Encoding.UTF8.GetBytes(Note))
                    Return P.CreateCDataSection(B64)
                End Get
                Set(value As XmlCDataSection)
                    Note = System.Text.Encoding.UTF8.GetString(AppHelpers.DecodeBase64(value.Value))
                End Set
            End Property
            <XmlIgnore()>
            Public Property Note As String
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New()
                ID = System.Guid.NewGuid.ToString.ToUpper
                Name = String.Empty
                ItemColor = Color.FromArgb(0, 148, 255)
                Note = String.Empty
            End Sub
            ''' <summary>
            ''' Class constructor
            ''' </summary>
            Public Sub New(ByVal GRP As String)
                Me.New()
                Name = GRP
            End Sub
            Public Sub New(ByVal GRP As String, ByVal COL As Color)
                Me.New(GRP)
                ItemColor = COL
            End Sub
            ''' <summary>
            ''' Chains through the two-argument and one-argument forms before setting the note.
            ''' </summary>
            Public Sub New(ByVal GRP As String, ByVal COL As Color, ByVal NT As String)
                Me.New(GRP, COL)
                Note = NT
            End Sub
            Public Sub Elaborate()
            End Sub
            ''' <summary>
            ''' Shows the color through ItemColorXML, so it reads as the same HTML string that is
            ''' saved.
            ''' </summary>
            Public Overrides Function ToString() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Append(StringTable.GetString741)
                SB.Append(ID)
                SB.Append(StringTable.GetString754)
                SB.Append(Name)
                SB.Append(StringTable.GetString747)
                SB.Append(ItemColorXML)
                SB.Append(StringTable.GetString755)
                SB.Append(Note)
                Return SB.ToString
            End Function
            ''' <summary>
            ''' The same four-field layout as clsCategory.ToCSV, with a trailing separator and no
            ''' line break.
            ''' </summary>
            Public Function ToCSV() As String
                Dim SB As New StringBuilder(String.Empty)
                SB.Append(ID)
                SB.Append(StringTable.GetString740)
                SB.Append(Name)
                SB.Append(StringTable.GetString740)
                SB.Append(ItemColorXML)
                SB.Append(StringTable.GetString740)
                SB.Append(Note)
                SB.Append(StringTable.GetString740)
                Return SB.ToString
            End Function
        End Class

#End Region

    End Class
End Namespace
