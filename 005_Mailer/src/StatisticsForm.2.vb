''' <summary>
''' Nested types for the statistics form: an enum naming each figure, and an item that pairs one of
''' those kinds with a string value.
''' </summary>
Public Class StatisticsForm

    Private Class StatsClass

        ''' <summary>
        ''' The explicit values run from 0 through 10 without gaps.
        ''' </summary>
        Public Enum TypeEnum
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


        Public Class StatsClassItem

            Private _Type As TypeEnum
            Private _Value As String

        End Class

    End Class


End Class
