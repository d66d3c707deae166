''' <summary>
''' Plain public-field classes that hold page, user and post records with a link to the next page of
''' results. _FBPages mixes a result list (data plus paging) with search options such as keyword,
''' the email and phone filters and TypeSearchUser, and with the fields of a single profile. The
''' nested types are joined only through field types, so a reader walks from data to _FBPagesData
''' and then into comments, likes, shares, members.summary and location. Counts such as fan_count
''' and total_count are Strings, so callers must parse them before doing arithmetic.
''' </summary>
Public Class _FBPages

	Public data As List(Of _FBPagesData)
	Public paging As _FBPagesPaging

	Public keyword As String
	Public OnlyWithEmail As Boolean
	Public OnlyWithPhone As Boolean
	Public OnlyOpenedGroups As Boolean
	Public TypeSearchUser As Integer
	Public name As String
	Public gender As String
	Public birthday As String
	Public email As String
	''' <summary>
	''' Uses the same location type as _FBPagesData and _FBPagesWork, so a change to
	''' _FBPagesDataLocation affects all three.
	''' </summary>
	Public location As _FBPagesDataLocation
	Public mobile_phone As String
	Public id As String
	''' <summary>
	''' This type (from plus message) differs from _FBPagesData.comments, which carries a count and
	''' message-only entries.
	''' </summary>
	Public comments As _FBPagesComments
	Public website As String
	Public username As String
	Public work As List(Of _FBPagesWork)
	Public single_line_address As String
	Public phone As String

End Class

Public Class _FBPagesComments

	Public data As List(Of _FBPagesCommentsData)

End Class

Public Class _FBPagesCommentsData

	''' <summary>
	''' Bracketed because From is a Visual Basic keyword; the field name is still from.
	''' </summary>
	Public [from] As _FBPagesFrom
	Public message As String

End Class

Public Class _FBPagesData

	Public id As String
	Public name As String
	Public phone As String
	Public website As String
	''' <summary>
	''' Kept as text, so comparing or sorting by it needs a numeric parse first.
	''' </summary>
	Public fan_count As String
	Public about As String
	Public emails As List(Of String)
	Public single_line_address As String
	Public privacy As String
	Public members As _FBPagesDataMembers
	Public gender As String
	Public birthday As String
	Public email As String
	Public location As _FBPagesDataLocation
	Public mobile_phone As String
	Public message As String
	Public shares As _FBPagesDataShares
	Public likes As _FBPagesDataLikes
	Public comments As _FBPagesDataComments
	Public sales_rep_email As String
	Public vertical As String

End Class

Public Class _FBPagesDataComments

	Public count As String
	Public data As List(Of _FBPagesDataCommentsData)

End Class

Public Class _FBPagesDataCommentsData

	Public message As String

End Class

Public Class _FBPagesDataLikes

	Public count As String

End Class

Public Class _FBPagesDataLocation

	Public name As String

End Class

Public Class _FBPagesDataMembers

	Public summary As _FBPagesDataMembersSummary

End Class

Public Class _FBPagesDataMembersSummary

	Public total_count As String

End Class

Public Class _FBPagesDataShares

	Public count As String

End Class

Public Class _FBPagesFrom

	Public id As String

End Class

Public Class _FBPagesPaging

	''' <summary>
	''' Bracketed because Next is a Visual Basic keyword.
	''' </summary>
	Public [next] As String

End Class

Public Class _FBPagesWork

	Public employer As _FBPagesWorkEmployer
	Public location As _FBPagesDataLocation
	Public position As _FBPagesWorkPosition

End Class

Public Class _FBPagesWorkEmployer

	Public id As String
	Public name As String

End Class

Public Class _FBPagesWorkPosition

	Public name As String

End Class
