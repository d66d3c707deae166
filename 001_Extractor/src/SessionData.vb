' Holds module-wide state: a private two-element array of resource strings and a result list
' starting as Nothing.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Serialization

Module SessionData

    Private ReadOnly Facebook_Graph_APIs() As String = {My.Resources.str2880,
           My.Resources.str2881 _
           }

    Friend ResultItems As List(Of _Extractor_.DDG_Item)

End Module
