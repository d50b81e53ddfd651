' Stand-in for Outlook (Microsoft.Office.Interop.Outlook): Outlook is a host program this machine
' lacks. Only what CheckSchedule calls is here. The calendar is read from the XML file that the
' environment variable OUTLOOK_CALENDAR names:
'   <calendar>
'     <appointment start="9:00" end="10:00" busyStatus="busy" subject="Stand-up" />
'   </calendar>
' start and end are invariant dates and times (2026-12-15T09:00); a time alone is today.
' busyStatus is free, tentative, busy or outOfOffice; a subject is allowed and not read.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace Global.Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderCalendar = 9
    End Enum

    Public Enum OlBusyStatus
        olFree = 0
        olTentative = 1
        olBusy = 2
        olOutOfOffice = 3
    End Enum

    Public Class ApplicationClass
        Public ReadOnly Property Session() As [NameSpace]
            Get
                Return New [NameSpace]
            End Get
        End Property

        Public Function GetNamespace(ByVal type As String) As [NameSpace]
            Return New [NameSpace]
        End Function
    End Class

    Public Class [NameSpace]
        Public Function GetDefaultFolder(ByVal folder As OlDefaultFolders) As MAPIFolder
            Return New MAPIFolder
        End Function
    End Class

    Public Class MAPIFolder
        ' Each call reads the calendar file anew, as Outlook shows the current calendar.
        Public ReadOnly Property Items() As Items
            Get
                Dim path As String = Environment.GetEnvironmentVariable("OUTLOOK_CALENDAR")
                If path = "" Then Throw New InvalidOperationException("OUTLOOK_CALENDAR names no calendar file")
                Dim doc As New XmlDocument
                doc.Load(path)
                Dim list As New List(Of AppointmentItem)
                For Each node As XmlElement In doc.DocumentElement.GetElementsByTagName("appointment")
                    Dim item As New AppointmentItem
                    item.Start = Date.Parse(node.GetAttribute("start"), CultureInfo.InvariantCulture)
                    item.End = Date.Parse(node.GetAttribute("end"), CultureInfo.InvariantCulture)
                    item.BusyStatus = [Enum].Parse(GetType(OlBusyStatus), "ol" & node.GetAttribute("busyStatus"), True)
                    list.Add(item)
                Next
                Return New Items(list)
            End Get
        End Property
    End Class

    Public Class AppointmentItem
        Public Start As Date
        Public [End] As Date
        Public BusyStatus As OlBusyStatus
    End Class

    Public Class Items
        Private list As List(Of AppointmentItem)
        Private position As Integer = 0
        Public IncludeRecurrences As Boolean

        Public Sub New(ByVal appointments As List(Of AppointmentItem))
            list = appointments
        End Sub

        ' Orders by [Start] or [End], earliest first unless descending is set.
        Public Sub Sort(ByVal [property] As String, ByVal descending As Boolean)
            Dim name As String = [property].Trim("["c, "]"c)
            list.Sort(Function(a, b) Value(a, name).CompareTo(Value(b, name)) * IIf(descending, -1, 1))
        End Sub

        ' Keeps the items that meet every "[Start|End] op 'date'" clause joined by "and"; the dates
        ' are read in the current culture, as CheckSchedule writes them.
        Public Function Restrict(ByVal filter As String) As Items
            Dim clauses As New List(Of Match)
            For Each part As String In Regex.Split(filter, "\s+and\s+", RegexOptions.IgnoreCase)
                Dim m As Match = Regex.Match(part, "^\s*\[(Start|End)\]\s*(>=|<=|<)\s*'([^']*)'\s*$", RegexOptions.IgnoreCase)
                If Not m.Success Then Throw New ArgumentException("Cannot parse the condition: " & part)
                clauses.Add(m)
            Next
            Dim kept As New List(Of AppointmentItem)
            For Each item As AppointmentItem In list
                Dim passes As Boolean = True
                For Each m As Match In clauses
                    Dim c As Integer = Value(item, m.Groups(1).Value).CompareTo(Date.Parse(m.Groups(3).Value, CultureInfo.CurrentCulture))
                    Select Case m.Groups(2).Value
                        Case ">=" : passes = passes And c >= 0
                        Case "<=" : passes = passes And c <= 0
                        Case "<" : passes = passes And c < 0
                    End Select
                Next
                If passes Then kept.Add(item)
            Next
            Return New Items(kept)
        End Function

        Public Function GetFirst() As Object
            position = 0
            Return GetNext()
        End Function

        ' Nothing past the last item.
        Public Function GetNext() As Object
            If position >= list.Count Then Return Nothing
            position += 1
            Return list(position - 1)
        End Function

        Private Shared Function Value(ByVal item As AppointmentItem, ByVal name As String) As Date
            If String.Equals(name, "End", StringComparison.OrdinalIgnoreCase) Then Return item.End
            Return item.Start
        End Function
    End Class

End Namespace
