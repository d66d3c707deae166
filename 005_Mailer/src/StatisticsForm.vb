Imports common
Imports c_common.ctl_list_data

#Disable Warning CA2218 ' Override GetHashCode on overriding Equals
#Disable Warning CA1036 ' Override methods on comparable types
Partial Public Class StatisticsForm
    Inherits System.Windows.Forms.Form
#Enable Warning CA1036 ' Override methods on comparable types
#Enable Warning CA2218 ' Override GetHashCode on overriding Equals
    ''' <summary>
    ''' Holds the statistic kinds and the items that pair a kind with its display text.
    ''' </summary>
    Private Class StatsClass
        Public Class StatsClassItem
            Public Property Type As TypeEnum
            ''' <summary>
            ''' Value is a String for every kind, whether the statistic is a count or a mailing.
            ''' </summary>
            Public Property Value As String
        End Class
        ''' <summary>
        ''' Numbers are explicit and run 0 to 10 without gaps; renumbering changes any Integer
        ''' already stored or compared.
        ''' </summary>
        Public Enum TypeEnum As Integer
            Total = 0
            Subscribed = 1
            Unsubscribed = 2
            Active = 3
            Inactive = 4
            SentEmails = 5
            SentOK = 6
            SentFailed = 7
            FirstMailing = 8
            LastMailing = 9
            SentLists = 10
        End Enum
    End Class

End Class
