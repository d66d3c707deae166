' Defines the state and data shapes of one extraction project: a queue of work items, the
' contacts, domains and per-minute reports they yield, and the settings that steer them. Each
' shared collection has its own ReaderWriterLockSlim, so code touching a collection is expected to
' take that collection's lock rather than one global lock. QueueClass carries a Type that selects
' the kind of work and a Status that tracks progress, while ProjectStatsClass and DomainClass hold
' counters. Nothing is created at construction, so every collection starts as Nothing.
#Region "Imports"

Imports System.Threading
Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Web
Imports Newtonsoft.Json

#End Region

''' <summary>
''' This class is one Project instance
''' </summary>
Public Class ProjectClass

	''' <summary>
	''' Empty constructor: no list, set or settings object is created, so each must be assigned
	''' before first use or calls on it throw NullReferenceException.
	''' </summary>
	Sub New()

	End Sub

#Region "Multipoint data"

	''' <summary>
	''' One lock per collection, named after it; ReaderWriterLockSlim admits many readers or one
	''' writer, and under its default no-recursion policy a thread that takes the same lock again
	''' throws LockRecursionException.
	''' </summary>
	Private ReadOnly _domainsLock As New ReaderWriterLockSlim
	Private ReadOnly _queueLock As New ReaderWriterLockSlim
	Private ReadOnly _minuteReportsLock As New ReaderWriterLockSlim
	Private ReadOnly _knownURLsLock As New ReaderWriterLockSlim
	Private ReadOnly _knownContactsLock As New ReaderWriterLockSlim
	Private ReadOnly _contactsLock As New ReaderWriterLockSlim
	Private ReadOnly _reloadURLsLock As New ReaderWriterLockSlim

	Private _MinuteReports As List(Of MinuteReportItemClass)
	''' <summary>
	''' List of contacts found in project
	''' </summary>
	Private _Contacts As List(Of ContactClass)
	''' <summary>
	''' HashSet.Add returns False for a string already present, and lookups are constant-time,
	''' unlike a search through _Contacts.
	''' </summary>
	Private _KnownContacts As HashSet(Of String)
	''' <summary>
	''' Contains list of URLs and their addresses and 
	''' Status: not processed, done, error
	''' </summary>
	Private _Queue As List(Of QueueClass)
	''' <summary>
	''' Same element type as _Queue and _QueueNotProcessed.
	''' </summary>
	Private _Queue_Cache As List(Of QueueClass)

	''' <summary>
	''' The default string comparer is exact and case-sensitive, so differently cased forms of one
	''' address count as separate entries.
	''' </summary>
	Private _KnownURLs As HashSet(Of String)
	Private _ReloadURLs As List(Of String)
	''' <summary>
	''' List of domains found in project
	''' </summary>
	Private _Domains As List(Of DomainClass)

	Private _Settings As ProjectSettingsClass

	''' <summary>
	''' This variable contains entries from Queue with not processed status
	''' </summary>
	Private _QueueNotProcessed As List(Of QueueClass)
	''' <summary>
	''' Starts at Date's default value, the minimum date, until assigned.
	''' </summary>
	Private LastQueueNotProcessedUpdateTime As Date

	''' <summary>
	''' Starts at 0; the timestamp below begins at a fixed past value rather than Date's default.
	''' </summary>
	Private MinDepthThatExistsInProject As Integer = 0
	Private Last_RecalcMinExistsDepth_DateTime As DateTime = #1/1/2016#


#End Region

#Region "Data classes"

	''' <summary>
	''' Contact
	''' </summary>
	Public Class ContactClass

		''' <summary>
		''' Type of contact
		''' </summary>
		Public Enum ContactType
			''' <summary>
			''' Values are explicit, so reordering members would not change stored or compared
			''' numbers; 0 is the default, so a new ContactClass reads as CustomUnknownTypeID until
			''' Type is set.
			''' </summary>
			CustomUnknownTypeID = 0
			Email = 1
			SkypeID = 2
			PhoneNumber = 3
			TwitterID = 4
			FacebookID = 5
			InstagramID = 6
		End Enum

		Property Name As String
		Property Country As String

		Property Phone2 As String
		Property Title As String
		Property availability As String
		Property biography As String
		Property birthday As String
		Property category As String
		Property city As String
		Property DescriptionMeta As String
		Property Domain As String
		Property gender As String
		Property ID As String
		Property KeywordsMeta As String
		Property KeywordsQueue As String
		Property likes As String
		Property Location As String
		Property Street As String
		Property URL As String
		Property username As String
		Property work As String
		Property Zip As String
		''' <summary>
		''' Contact value : Text phone number or email
		''' </summary>
		Property Value As String

		''' <summary>
		''' Type of contact
		''' </summary>
		Property Type As ContactType


	End Class

	''' <summary>
	''' Per-domain counters; in a new instance every Integer is 0 and Skipped and Finished are
	''' False.
	''' </summary>
	Public Class DomainClass

		Property DomainName As String
		Property URLsNum As Integer
		Property URLsOK As Integer
		Property URLsSkipped As Integer
		Property URLsFailed As Integer
		Property ContactsFound As Integer
		Property ContactsAdded As Integer
		''' <summary>
		''' A Long holds totals past Integer's limit of 2,147,483,647.
		''' </summary>
		Property TrafficSize As Long
		Property Skipped As Boolean
		Property Finished As Boolean
		Property URLsWithoutResults As Integer
		Property SearcEngineType As ExtractorSettingsClass.EngineTypeClass
		Private LastURLDownloadTime As Date
	End Class

	''' <summary>
	''' Two counters for each entry kept in _MinuteReports.
	''' </summary>
	Public Class MinuteReportItemClass

		Property URLsProcessed As Integer
		Property ContactsFound As Integer

	End Class

	''' <summary>
	''' URL filters come in pairs of a Boolean switch and a list, e.g. URLMustContain with
	''' URLMustContain_List; the lists start as Nothing, like every reference property here.
	''' </summary>
	Public Class ProjectSettingsClass

		Property ThreadsMax As Integer
		Property DomainThreadsMax As Integer
		Property SkipExternalURLs As Boolean
		Property ExternalSetSkipped As Boolean

		Property URLInsideMode As URLInsideModeEnum
		Property URLMustContain As Boolean
		Property URLMustNotContain As Boolean
		Property URLMustContain_List As List(Of String)
		Property URLMustNotContain_List As List(Of String)

		Property URL_Class_MustContain As Boolean
		Property URL_Class_MustNotContain As Boolean
		Property URL_Class_MustContain_List As List(Of String)
		Property URL_Class_MustNotContain_List As List(Of String)

		Property Headers As Dictionary(Of String, String)
		Property FolderForInsideCheck As String
		Property NoDomainSkip As Boolean
		Property FacebookPlacesFollowExternals As Boolean
		Property FacebookPlacesExtractFacebookData As Boolean
		Property NoNextSEPages As Boolean
		Property MustBeFromSameDomain As Boolean
		Property MustBeFromSameDomain_Value As String

		Property SiteMaxDepth As Integer
		Property SiteMaxURLs As Integer

		Property WhoisMode As WhoisModeEnum

		Property GoogleMapsCompaniesOnly As Boolean

		Property GoogleMaps_SaveCompanyAsSeparateRecord As Boolean

		''' <summary>
		''' Both enums start at 0, so NoLimits and FastMode are the values an unset setting holds.
		''' </summary>
		Public Enum URLInsideModeEnum
			NoLimits = 0
			InsideFolder = 1
		End Enum

		Public Enum WhoisModeEnum
			FastMode = 0
			AccurateMode = 1
		End Enum

		'Twitter Settings
		Property TwitterFollowExternal As Boolean
		Property TwitterFollowAnyURL As Boolean
		Property TwitterFollowOnlyAboutURL As Boolean
		Property TwitterSaveTwitterUIDs As Boolean

		Property FacebookUserMode As FacebookUserModeEnum

		Property FacebookUserFollowURLs As Boolean
		Property FacebookUserFollowPosts As Boolean
		Property FacebookUserFollowWork As Boolean
		Property FacebookUserExtractFacebookInfo As Boolean

		''' <summary>
		''' Contacts = 0 is the value an unset FacebookUserMode holds.
		''' </summary>
		Public Enum FacebookUserModeEnum
			Contacts = 0
			LikedPages = 1
			Businesses = 2
		End Enum

	End Class

	''' <summary>
	''' One count for each QueueStatus value (NotProcessed, OK, Failed, Processing, Skipped), plus
	''' TotalURLs and contact and domain totals.
	''' </summary>
	Public Class ProjectStatsClass
		Property NotProcessedNum As Integer
		Property OKNum As Integer
		Property FailedNum As Integer
		Property TotalURLs As Integer
		Property ProcessingNum As Integer
		Property SkippedNum As Integer

		Property EnginesNum As Integer
		Property EmailsNum As Integer
		Property PhonesNum As Integer
		Property OtherContactsNum As Integer
		Property ContactsNum As Integer

		Property DomainsNum As Integer
		Property SkippedDomainsNum As Integer
		Property EnginesDomainsNum As Integer

		Property LastRequestExec As Date

	End Class

	''' <summary>
	''' Pairs a queue item with an integer index; declared Friend, so it is usable only within this
	''' assembly.
	''' </summary>
	Friend Class QueueAndIndexOfClass
		Property Item As QueueClass
		Property ItemIndexOf As Integer
	End Class

	Public Class QueueClass

		''' <summary>
		''' 0 is NotProcessed, so a new QueueClass counts as unprocessed until Status is set.
		''' </summary>
		Public Enum QueueStatus
			NotProcessed = 0
			OK = 1
			Failed = 2
			Processing = 3
			Skipped = 4
		End Enum

		''' <summary>
		''' Numbering starts at 1, so a QueueClass whose Type was never set holds 0, which matches
		''' none of these names.
		''' </summary>
		Public Enum QueueType
			DownloadURL = 1
			ReadFile = 2
			GetWhois = 3
			MailBox = 4
			SearchEngine = 5
			YelpSearchResults = 6
			YelpPage = 7
			GoogleMaps = 8
			InstagramInfo = 9
			Twitter = 10
			FacebookPlaces = 11
			FacebookUser = 12
			FacebookURLtoID = 13
			Facebook2 = 14
		End Enum

		Private mURL As String
		Property Status As QueueStatus
		Property CefPath As String
		Property CefPath_Child As String
		Property SearchEnginesDepth As Integer

		Property Type As QueueType
		Property FullAddress As String
		Property Category As String
		Property SearchEngine_MaxDepth As Integer

		Property XMLRiver_SEPageNum As Integer
		Property XMLRiver_SEDomain As String
		Property XMLRiver_SECountry As String
		Property SearchEngine_MaxSEURLs As Integer

		Property Domain As String
		''' <summary>
		''' If it is true - snippet from SE must be saved as page
		''' </summary>
		Property SE_Snippet_As_Page As Boolean

		Property Depth As Integer
		Property Guid As String
		Property DownloadTime As Integer
		Property AnalysisTime As Integer
		Property ContactsFound As Integer
		Property ContactsAdded As Integer
		Property URLsFound As Integer
		Property URLsAdded As Integer
		Property Size As Long
		Property ErrorCode As Integer
		Property ErrorText As String
		Property RetryAttempt As Integer


		''' <summary>
		''' Nullable, so an unset engine (Nothing) can be told apart from any engine value,
		''' including one numbered 0.
		''' </summary>
		Property SearchEngineType As Nullable(Of ExtractorSettingsClass.EngineTypeClass)

		''' <summary>
		''' Mailbox connection fields; mailbox_port is a String and must be parsed before it can be
		''' used as a number.
		''' </summary>
		Property mailbox_Address As String
		Property mailbox_port As String
		Property mailbox_protocol As ExtractorSettingsClass.MailBoxClass.MailBoxProtocolClass
		Property mailbox_ssl As Boolean
		Property mailbox_tls As Boolean
		Property mailbox_IMAP_folder As String
		Property mailbox_login As String
		Property mailbox_password As String
		Property mailbox_token As String
		Property mailbox_headersonly As Boolean
		Property mailbox_unreadonly As Boolean

		Property KeyWord As String

		Property Instagram_FullName As String
		Property Instagram_ID As String

		Property Instagram_UserName As String

		Property Twitter_ID As String

		Property Facebook_ID As String


		''' <summary>
		''' Contains cookies to be reused with another request to add to header on each download
		''' </summary>
		Friend Cookies As Net.CookieCollection

	End Class

#End Region

End Class
