' Stand-in for Microsoft.Office.Interop.Access, which can't be had here (no Access; the .mdb/.mde report
' and form files are not in the repo). A plain class with the members the parts call: it opens no window,
' prints nothing and runs no macro. The database file stands for itself: each line of it is taken as the
' name of a report (or macro) in it (stubs/Office/mdb holds such files; BT4MENU's build puts them in mdb beside
' the exe's folder). Each call is written to Application.Calls so that a test can see
' what was asked for ("OpenReport name view openArgs", "OpenForm ...", "PrintOut copies", ...); each
' OpenReport, OpenForm and PrintOut is also written as one line to Access.txt in the output folder
' (BT4_OFFICE_OUT, else Output beside the exe), so that a run shows which report printed.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.Access

    Public Enum AcQuitOption
        acQuitPrompt = 0
        acQuitSaveAll = 1
        acQuitSaveNone = 2
    End Enum

    Public Enum AcView
        acViewNormal = 0
        acViewDesign = 1
        acViewPreview = 2
    End Enum

    Public Enum AcWindowMode
        acWindowNormal = 0
        acHidden = 1
        acIcon = 2
        acDialog = 3
    End Enum

    Public Enum AcFormView
        acNormal = 0
    End Enum

    Public Enum AcFormOpenDataMode
        acFormPropertySettings = -1
    End Enum

    Public Enum AcPrintRange
        acPrintAll = 0
    End Enum

    Public Enum AcPrintQuality
        acHigh = 0
    End Enum

    Public Enum AcCommand
        acCmdAppMaximize = 10
    End Enum

    <ProgId("Access.Application")>
    Public Class Application
        ''' <summary>Every call made on any instance, in order.</summary>
        Public Shared ReadOnly Calls As New List(Of String)

        Public Sub New()
            DoCmd = New DoCmd()
        End Sub

        Public Property Visible As Boolean
        Public ReadOnly Property DoCmd As DoCmd
        Public ReadOnly Property CurrentProject As New CurrentProject
        Public ReadOnly Property CommandBars As New CommandBars

        Public ReadOnly Property Application As Global.Microsoft.Office.Interop.Access.Application
            Get
                Return Me
            End Get
        End Property

        Public Function hWndAccessApp() As Integer
            Return 1
        End Function

        ''' <summary>Takes the lines of the file as the names of its reports and macros.</summary>
        Public Sub OpenCurrentDatabase(filepath As String, Optional Exclusive As Boolean = False, Optional bstrPassword As String = "")
            Record("OpenCurrentDatabase " & filepath)
            CurrentProject.FullName = filepath
            CurrentProject.AllReports.Names.Clear()
            For Each l As String In File.ReadAllLines(filepath)
                If l.Trim() <> "" Then CurrentProject.AllReports.Names.Add(l.Trim())
            Next
        End Sub

        Public Sub CloseCurrentDatabase()
            Record("CloseCurrentDatabase")
            CurrentProject.FullName = ""
            CurrentProject.AllReports.Names.Clear()
        End Sub

        Public Sub RunCommand(Command As AcCommand)
            Record("RunCommand " & Command.ToString())
        End Sub

        Public Sub Quit(Optional [Option] As AcQuitOption = AcQuitOption.acQuitSaveAll)
            Record("Quit")
        End Sub

        Friend Shared Sub Record(s As String, Optional toFile As Boolean = False)
            SyncLock Calls
                Calls.Add(s)
                If toFile Then File.AppendAllText(Path.Combine(PrintOutput.Folder(), "Access.txt"), s & vbLf)
            End SyncLock
        End Sub
    End Class

    Public Class CurrentProject
        Public Property FullName As String = ""
        Public ReadOnly Property AllReports As New AllObjects

        Public ReadOnly Property AllMacros As AllObjects
            Get
                Return AllReports
            End Get
        End Property
    End Class

    Public Class AllObjects
        Friend ReadOnly Names As New List(Of String)

        Public ReadOnly Property Count As Integer
            Get
                Return Names.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As AccessObject
            Get
                Return New AccessObject With {.Name = Names(CInt(Index))}
            End Get
        End Property
    End Class

    Public Class AccessObject
        Public Property Name As String
    End Class

    Public Class DoCmd
        Public Sub OpenReport(ReportName As Object, Optional View As AcView = AcView.acViewNormal, Optional FilterName As Object = Nothing,
                              Optional WhereCondition As Object = Nothing, Optional WindowMode As AcWindowMode = AcWindowMode.acWindowNormal,
                              Optional OpenArgs As Object = Nothing)
            Application.Record("OpenReport " & CStr(ReportName) & " " & View.ToString() & " " & CStr(OpenArgs), True)
        End Sub

        Public Sub OpenForm(FormName As Object, Optional View As AcFormView = AcFormView.acNormal, Optional FilterName As Object = Nothing,
                            Optional WhereCondition As Object = Nothing, Optional DataMode As AcFormOpenDataMode = AcFormOpenDataMode.acFormPropertySettings,
                            Optional WindowMode As AcWindowMode = AcWindowMode.acWindowNormal, Optional OpenArgs As Object = Nothing)
            Application.Record("OpenForm " & CStr(FormName) & " " & WindowMode.ToString() & " " & CStr(OpenArgs), True)
        End Sub

        Public Sub RunMacro(MacroName As Object, Optional RepeatCount As Object = Nothing, Optional RepeatExpression As Object = Nothing)
            Application.Record("RunMacro " & CStr(MacroName))
        End Sub

        Public Sub PrintOut(Optional PrintRange As AcPrintRange = AcPrintRange.acPrintAll, Optional PageFrom As Object = Nothing,
                            Optional PageTo As Object = Nothing, Optional PrintQuality As AcPrintQuality = AcPrintQuality.acHigh,
                            Optional Copies As Object = Nothing, Optional CollateCopies As Object = Nothing)
            Application.Record("PrintOut " & CStr(Copies), True)
        End Sub

        Public Sub SetWarnings(WarningsOn As Object)
        End Sub

        Public Sub RunCommand(Command As AcCommand)
            Application.Record("RunCommand " & Command.ToString())
        End Sub

        Public Sub Maximize()
        End Sub
    End Class

End Namespace
