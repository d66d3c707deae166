' Holds the application's persisted state as one data-contract object graph. It covers account and
' licence details, the message list, schedules, SMTP accounts, send reports with per-recipient
' results, bounce-handling profiles and cached bounce addresses. Only members marked DataMember
' are part of the contract; the read-only helpers are computed on each read and are not stored.
' Those helpers are dbPath, dbString, the report names and the status texts. The nested classes
' and enums exist only as members of this graph, and the report grid reads them through the string
' properties that call Translations.GetText.
Option Strict Off
#Region "Imports"
Imports Telerik.WinControls
Imports Telerik.WinControls.Scheduler
Imports Telerik.WinControls.UI
Imports System.Net.Mail
Imports Telerik.WinControls.Layouts
Imports System.Net.NetworkInformation
Imports System
Imports MailKit
Imports MimeKit
Imports MailKit.Search
Imports MailKit.Security
Imports System.Web
Imports System.ServiceModel
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports Aspose.Cells
Imports System.Math
Imports System.Data.SQLite
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Drawing.Drawing2D
Imports System.Web.UI.HtmlControls
Imports HtmlAgilityPack
Imports System.Management
Imports Telerik.Reporting
Imports Telerik.Reporting.Processing
Imports Ionic.Zip
Imports common
Imports System.Text.Encoding
Imports System.Data.OleDb
Imports System.Text.RegularExpressions.Regex
Imports System.Runtime.InteropServices
#End Region

''' <summary>
''' Every type in this file uses the contract namespace "Z" and gives no explicit Name, so stored
''' data is keyed by class and property names; renaming a type or property changes what an existing
''' file must contain.
''' </summary>
<DataContract([Namespace]:="Z")> _
Public Class SettingsClass
    <DataMember()> _
    Public Property SyncUnsubscribeDelay As Integer
    <DataMember()> _
    Public Property SyncBouncesDelay As Integer
    <DataMember()> _
    Public Property Login As String
    <DataMember()> _
    Public Property Password As String
    <DataMember()> _
    Public Property ComputerName As String
    <DataMember()> _
    Public Property HWID As String
    <DataMember()> _
    Public Property LicensesThisPC As New List(Of common.AccountReplyClass.LicenseClass)
    <DataMember()> _
    Public Property UnsubscribeURL As String
    ''' <summary>
    ''' Like Password and the account passwords below, this is an ordinary string member and is
    ''' written out exactly as it is held here.
    ''' </summary>
    <DataMember()> _
    Public Property APIKey As String
    <DataMember()> _
    Public Property MinimizeToTray As Boolean
    <DataMember()> _
    Public Property LastEmailListID As String
    <DataMember()> _
    Public Property LastSMTPListID As String
    <DataMember()> _
    Public Property LastMessageID As String
    ''' <summary>
    ''' Unlike Messages, this list has no initializer, so it is Nothing on a new instance as well as
    ''' after reading a file that lacks it.
    ''' </summary>
    <DataMember()> _
    Public Property Unsubscribed As List(Of common.UnsubscribeRequestClass)
    ''' <summary>
    ''' A fresh instance starts with empty Messages, Scheduler, SMTPSettings, Reports and BounceProfiles
    ''' (Categories and BounceEmailsCache start as Nothing), which the first run fills. A file written without
    ''' the member leaves the list as Nothing, so callers must check before adding or iterating.
    ''' </summary>
    <DataMember()> _
    Public Property Messages As New List(Of MessageListClass)
    <DataMember()> _
    Public Property Scheduler As New List(Of SchedulerClass)
    <DataMember()> _
    Public Property Categories As List(Of CategoryClass)
    <DataMember()> _
    Public Property SMTPSettings As New List(Of SMTPSettingsClass)
    <DataMember()> _
    Public Property Reports As New List(Of ReportClass)
    <DataMember()> _
    Public Property BounceProfiles As New List(Of BounceProfileClass)
    <DataMember()> _
    Public Property BounceEmailsCache As List(Of BounceEmailsCacheClass)
    <DataMember()> _
    Public Property OnlyNewSubscribers As Boolean
    <DataMember()> _
    Public Property TestEmailTo As String
    <DataMember()> _
    Public Property DoNotShowSchedulerTip As Boolean

    ''' <summary>
    ''' The database file lies beside the settings file; the connection string opens it.
    ''' </summary>
    Public ReadOnly Property dbPath As String
        Get
            ' The Replace turns every backslash in the whole path, including any inside the
            ' GetAppDataPath result, into the platform separator; on Windows the separator is a
            ' backslash, so the string is unchanged.
            Return (GetAppDataPath() & "\sender.db").Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Get
    End Property

    Public ReadOnly Property dbString As String
        Get
            ' This is a System.Data.SQLite connection string, where Version=3 selects the SQLite 3
            ' file format; a path containing a semicolon would split the string at that point.
            Return "Data Source=" & dbPath & ";Version=3;"
        End Get
    End Property


    ''' <summary>
    ''' Wraps a single address so the cache serializes as a list of objects rather than bare
    ''' strings.
    ''' </summary>
    <DataContract([Namespace]:="Z")> _
    Public Class BounceEmailsCacheClass
        <DataMember()> _
        Public Property Email As String
    End Class

    <DataContract([Namespace]:="Z")> _
    Public Class BounceProfileClass
        <DataMember()> _
        Public Property GUID As String
        <DataMember()> _
        Public Property Name As String
        <DataMember()> _
        Public Property Server As String
        ''' <summary>
        ''' Port is kept as text, so code that opens a connection must parse it and handle an empty
        ''' or non-numeric value.
        ''' </summary>
        <DataMember()> _
        Public Property Port As String
        <DataMember()> _
        Public Property SSL As Boolean
        <DataMember()> _
        Public Property TLS As Boolean
        <DataMember()> _
        Public Property Login As String
        <DataMember()> _
        Public Property Password As String
        <DataMember()> _
        Public Property EmailRemoveMode As EmailRemoveModeEnum
        <DataMember()> _
        Public Property ActionMode As ActionModeEnum
        <DataContract([Namespace]:="Z")> _
        Public Enum ActionModeEnum As Integer
            ''' <summary>
            ''' With EnumMember the stored form is the member name, not the number; renaming a
            ''' member breaks files that hold it, while the numbers matter only for casts and
            ''' defaults. A profile whose ActionMode is never set holds 0, which is Unsubscribe.
            ''' </summary>
            <EnumMember()> Unsubscribe = 0
            <EnumMember()> Deactivate = 1
            <EnumMember()> Remove = 2
        End Enum
        <DataMember()> _
        Public Property ListMode As ListModeEnum
        <DataContract([Namespace]:="Z")> _
        Public Enum ListModeEnum As Integer
            ''' <summary>
            ''' An unset ListMode is 0, which is CurrentListOnly.
            ''' </summary>
            <EnumMember()> CurrentListOnly = 0
            <EnumMember()> AllLists = 1
        End Enum
        <DataMember()> _
        Public Property Folder As String

        ''' <summary>
        ''' Holds the enum values themselves, not BounceTypeClass instances; it has no initializer,
        ''' so a profile may carry Nothing here.
        ''' </summary>
        <DataMember()> _
        Public Property BounceTypes As List(Of BounceTypeClass.BounceTypeEnum)
        <DataContract([Namespace]:="Z")> _
        Public Enum EmailRemoveModeEnum As Integer
            ''' <summary>
            ''' The numbers are not in declaration order: RemoveNewBounceEmails is 0, so it is the
            ''' value of any profile that never sets EmailRemoveMode.
            ''' </summary>
            <EnumMember()> RemoveAllBounceEmails = 1
            <EnumMember()> RemoveNewBounceEmails = 0
            <EnumMember()> DontRemove = 2
        End Enum
        <DataContract([Namespace]:="Z")> _
        Public Class BounceTypeClass
            <DataMember()> _
            Public Property Type As BounceTypeEnum
            <DataContract([Namespace]:="Z")> _
            Public Enum BounceTypeEnum As Integer
                ''' <summary>
                ''' Values start at 1, so a BounceTypeClass whose Type is never assigned holds 0,
                ''' which matches none of these names.
                ''' </summary>
                <EnumMember()> Hard = 1
                <EnumMember()> Soft = 2
                <EnumMember()> GeneralEmailIsUnavailable = 3
                <EnumMember()> GeneralEmailIsAvailable = 4
                <EnumMember()> MailBlock = 5
                <EnumMember()> AutoReply_OutOfOffice = 6
                <EnumMember()> Transient = 7
                <EnumMember()> Subscribe = 8
                <EnumMember()> Unsubscribe = 9
                <EnumMember()> VirusEmail = 10
                <EnumMember()> Suspected = 11
                <EnumMember()> Challenge = 12
                <EnumMember()> AddressChange = 13
                <EnumMember()> SuccessDSN = 14
                <EnumMember()> Abuse = 15
            End Enum

        End Class
        <DataMember()> _
        Public Property UnreadOnly As Boolean
        <DataMember()> _
        Public Property AutoMode As Boolean
    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class CategoryClass
        <DataMember()> _
        Public Property Name As String
        <DataMember()> _
        Public Property ID As Integer
        ''' <summary>
        ''' No initializer, so a category's Templates is Nothing until assigned.
        ''' </summary>
        <DataMember()> _
        Public Property Templates As List(Of TemplateClass)
        <DataContract([Namespace]:="Z")> _
        Public Class TemplateClass
            <DataMember()> _
            Public Property Name As String
            <DataMember()> _
            Public Property ID As Integer
        End Class
    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class EmailListsClass
        <DataMember()> _
        Public Property Name As String
        <DataMember()> _
        Public Property ID As Integer
        ''' <summary>
        ''' A plain Integer with no enum, so its meaning is set by the code that writes it.
        ''' </summary>
        <DataMember()> _
        Public Property Type As Integer
    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class HeaderClass
        <DataMember()> _
        Public Property HeaderName As String
        <DataMember()> _
        Public Property HeaderValue As String

    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class MessageListClass
        <DataMember()> _
        Public Property Subject As String
        <DataMember()> _
        Public Property MessageName As String
        <DataMember()> _
        Public Property Created As Date
        <DataMember()> _
        Public Property ID As String 'GUID

    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class ReportClass
        <DataMember()> _
        Public Property ID As String 'GUID
        <DataMember()> _
        Public Property StartDateTime As Date
        <DataMember()> _
        Public Property EndDateTime As Date
        <DataMember()> _
        Public Property MessageID As String
        <DataMember()> _
        Public Property EmailListID As String
        <DataMember()> _
        Public Property TotalNum As Integer 'total num of emails to send
        <DataMember()> _
        Public Property SentNum As Integer 'total num of emails successfully sent
        <DataMember()> _
        Public Property FailedNum As Integer 'total num of emails failed to send
        <DataMember()> _
        Public Property UnsubscribedNum As Integer 'total num of unsubscribed recipients
        <DataMember()> _
        Public Property BounceFailedNum As Integer 'total num of failed after bounce emails
        <DataMember()> _
        Public Property BounceInfoNum As Integer 'total num of bounce info emails
        <DataMember()> _
        Public Property Subject As String
        ''' <summary>
        ''' Saved with the report, so its value survives a restart as whatever was last stored.
        ''' </summary>
        <DataMember()> _
        Public Property Processing As Boolean

        ''' <summary>
        ''' No initializer, so a report can carry Nothing here; the status texts of EmailsClass
        ''' likewise guard only their own ViewingStatus list.
        ''' </summary>
        <DataMember()> _
        Public Property Emails As List(Of EmailsClass)

        ''' <summary>The report as the reports page and its window name it.</summary>
        Public ReadOnly Property Name As String
            Get
                ' StartDateTime is converted with the current culture's date format, so the same
                ' report can read differently on other machines; a Nothing Subject becomes an
                ' empty string, leaving just the bracketed date.
                Return Subject & " (" & StartDateTime & ")"
            End Get
        End Property

        Public ReadOnly Property SentNumString As String
            Get
                ' For example, SentNum 40 and TotalNum 50 give "40 / 50"; FailedNum plays no part.
                Return SentNum & " / " & TotalNum
            End Get
        End Property
        <DataContract([Namespace]:="Z")> _
        Public Class EmailsClass
            <DataMember()> _
            Public Property ID As Integer
            <DataMember()> _
            Public Property Email As String
            <DataMember()> _
            Public Property SendingStatus As SendingStatusEnum
            <DataMember()> _
            Public Property ViewingStatus As List(Of ViewingStatusEnum)
            <DataMember()> _
            Public Property ErrorText As String

            ''' <summary>The texts that a report's grid shows for the statuses.</summary>
            Public ReadOnly Property SendingStatusString As String
                Get
                    ' The enum's ToString gives the member name, so Failed looks up
                    ' GetText("Failed"); a number with no named member would look up its digits.
                    Return Translations.GetText(SendingStatus.ToString())
                End Get
            End Property

            Public ReadOnly Property DeliveryStatusString As String
                Get
                    ' BounceFailed is tested first, so a recipient whose list holds both
                    ' BounceFailed and BounceInfo shows the BounceFailed text.
                    If ViewingStatus IsNot Nothing AndAlso ViewingStatus.Contains(ViewingStatusEnum.BounceFailed) Then Return Translations.GetText("BounceFailed")
                    If ViewingStatus IsNot Nothing AndAlso ViewingStatus.Contains(ViewingStatusEnum.BounceInfo) Then Return Translations.GetText("BounceInfo")
                    ' Reached when the list is Nothing or holds neither bounce value; this literal
                    ' is returned without going through Translations.
                    Return "OK"
                End Get
            End Property

            Public ReadOnly Property ViewingStatusString As String
                Get
                    ' Returns Nothing rather than an empty string, so the grid cell stays blank.
                    If ViewingStatus Is Nothing OrElse ViewingStatus.Count = 0 Then Return Nothing
                    ' Keeps list order and duplicates; for example, {Read, Click} yields
                    ' GetText("Read") & ", " & GetText("Click").
                    Return String.Join(", ", ViewingStatus.Select(Function(v) Translations.GetText(v.ToString())))
                End Get
            End Property
        End Class
        <DataContract([Namespace]:="Z")> _
        Public Enum SendingStatusEnum As Integer
            ''' <summary>
            ''' Unknown is 0, so it is the status of any entry whose SendingStatus was never set.
            ''' </summary>
            <EnumMember()> Unknown = 0
            <EnumMember()> Processed = 1
            <EnumMember()> Failed = 2
        End Enum
        <DataContract([Namespace]:="Z")> _
        Public Enum ViewingStatusEnum As Integer
            ''' <summary>
            ''' The numbers skip 1 and 5, so values cast from integers must use exactly 0, 2, 3, 4,
            ''' 6 or 7 to match a name.
            ''' </summary>
            <EnumMember()> Unknown = 0
            <EnumMember()> Read = 2
            <EnumMember()> Click = 3
            <EnumMember()> Unsubscribed = 4
            <EnumMember()> BounceFailed = 6
            <EnumMember()> BounceInfo = 7
        End Enum
    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class SMTPSettingsClass
        <DataMember()> _
        Public Property Name As String
        ''' <summary>
        ''' Matched against the strings in SchedulerClass.SettingsIDs, so the two must use the same
        ''' text form.
        ''' </summary>
        <DataMember()> _
        Public Property ID As String
        <DataMember()> _
        Public Property Server As String
        <DataMember()> _
        Public Property Port As String
        <DataMember()> _
        Public Property SSL As Boolean
        <DataMember()> _
        Public Property TLS As Boolean
        <DataMember()> _
        Public Property Login As String
        <DataMember()> _
        Public Property Password As String
        <DataMember()> _
        Public Property SMTPAuthNotRequired As Boolean
        ''' <summary>
        ''' Together with the three interval parts and PauseBetweenEmails, these are plain integers
        ''' with no range checks here, so zero or negative values pass through to whatever reads
        ''' them.
        ''' </summary>
        <DataMember()> _
        Public Property SendPacketNum As Integer
        <DataMember()> _
        Public Property SendIntervalHours As Integer
        <DataMember()> _
        Public Property SendIntervalMinutes As Integer
        <DataMember()> _
        Public Property SendIntervalSeconds As Integer
        <DataMember()> _
        Public Property PauseBetweenEmails As Integer
        <DataMember()> _
        Public Property ConnectionsNum As Integer
        <DataMember()> _
        Public Property BounceEmail As String
        <DataMember()> _
        Public Property SenderEmail As String
        <DataMember()> _
        Public Property SenderName As String
        <DataMember()> _
        Public Property ReplyEmail As String
        <DataMember()> _
        Public Property Headers As List(Of HeaderClass)
        ''' <summary>
        ''' Marked DataMember like the rest, so this counter is saved and restored with the account.
        ''' </summary>
        <DataMember()> _
        Public Property tmpPacketsNumProcessed As Integer
        <DataMember()> _
        Public Property BounceAuto As Boolean
        <DataMember()> _
        Public Property ListHeaders As Boolean
        <DataMember()> _
        Public Property PrecedenceBulk As Boolean
        <DataMember()> _
        Public Property DirectSend As Boolean

    End Class
    <DataContract([Namespace]:="Z")> _
    Public Class SchedulerClass
        ''' <summary>
        ''' An unset Type is 0, which is OnlyOnce.
        ''' </summary>
        <DataMember()> _
        Public Property Type As TypeEnum
        <DataContract([Namespace]:="Z")> _
        Public Enum TypeEnum As Integer
            <EnumMember()> OnlyOnce = 0
            <EnumMember()> EveryDayAt = 1
            <EnumMember()> Weekly = 2
            <EnumMember()> Monthly = 3
            <EnumMember()> EveryXMinutes = 4
            <EnumMember()> EveryXHours = 5
            <EnumMember()> EveryXDays = 6
        End Enum
        <DataMember()> _
        Public Property DateTime1 As Date
        ''' <summary>
        ''' This time and the other _Time fields are strings, not dates, so their format depends
        ''' entirely on the code that writes and parses them.
        ''' </summary>
        <DataMember()> _
        Public Property EveryDayAt_Time As String
        <DataMember()> _
        Public Property DayOfWeek As Integer
        <DataMember()> _
        Public Property DayOfWeek_Time As String
        <DataMember()> _
        Public Property DayOfMonth As Integer
        <DataMember()> _
        Public Property DayOfMonth_Time As String
        <DataMember()> _
        Public Property EveryMinutes As Integer
        <DataMember()> _
        Public Property EveryHours As Integer
        <DataMember()> _
        Public Property EveryDays As Integer
        <DataMember()> _
        Public Property MessageID As String
        <DataMember()> _
        Public Property MessageName As String
        ''' <summary>
        ''' An Integer here, while ReportClass.EmailListID and SettingsClass.LastEmailListID are
        ''' strings, so matching a schedule to those needs a conversion.
        ''' </summary>
        <DataMember()> _
        Public Property EmailListID As Integer
        <DataMember()> _
        Public Property EmailListName As String
        ''' <summary>
        ''' Holds one ID per selected SMTP account, while SettingsNames is a single string for
        ''' display, so the two are not kept in step by this class.
        ''' </summary>
        <DataMember()> _
        Public Property SettingsIDs As List(Of String)
        <DataMember()> _
        Public Property SettingsNames As String 'for multiple selected accounts
        <DataMember()> _
        Public Property ReportID As String
        ''' <summary>
        ''' Kept alongside the single ReportID; the class does not tie the two together.
        ''' </summary>
        <DataMember()> _
        Public Property ReportIDs As List(Of String) 'for resume broken delivery
        <DataMember()> _
        Public Property Status As StatusEnum
        <DataContract([Namespace]:="Z")> _
        Public Enum StatusEnum As Integer
            <EnumMember()> Scheduled = 0
            <EnumMember()> Completed = 1
            <EnumMember()> Processing = 2
        End Enum
        <DataMember()> _
        Public Property ID As String 'unique GUID
        <DataMember()> _
        Public Property OnlyToNewRecipients As Boolean
        ''' <summary>
        ''' Defaults to Date.MinValue when never set, so code comparing against it must treat that
        ''' value as meaning no run has been recorded.
        ''' </summary>
        <DataMember()> _
        Public Property LastExecDateTime As Date
    End Class
End Class
#Region "unused classes"
''' <summary>
''' It carries no DataContract or DataMember attributes and is not a member of SettingsClass, so it
''' never appears in the stored settings; Friend keeps it inside this assembly.
''' </summary>
Friend Class UnsubscribeEmailClass
    Public Property EmailID As Integer
    Public Property ErrorText As String
End Class
#End Region
