' Json.NET models for three responses, named as first, second and third steps: a user's id and
' privacy flag, a page of follower and followed accounts with a cursor, and one account's contact
' details. Each JsonProperty name here equals its property name, so the attributes only pin the
' JSON names in case a property is renamed.
Imports Newtonsoft.Json

Public Class _InstagramFirstStepClass

	Property graphql As _GraphQLClass

	Class _GraphQLClass

		Property user As _UserClass

		Class _UserClass

			Property id As String
			<JsonProperty("is_private")> Property is_private As String

		End Class

	End Class

End Class

Public Class _InstagramSecondStepClass

	Property data As _DataClass

	Class _DataClass

		Property user As _UserClass

		Class _UserClass

			<JsonProperty("edge_followed_by")> Property edge_followed_by As _EdgeFollowedByClass
			''' <summary>
			''' Reuses the edge_followed_by type, so both lists deserialize into the same edges and
			''' page_info shape.
			''' </summary>
			<JsonProperty("edge_follow")> Property edge_follow As _EdgeFollowedByClass

			Class _EdgeFollowedByClass

				Property edges As List(Of _EdgesClass)
				<JsonProperty("page_info")> Property page_info As _PageInfoClass

				Class _EdgesClass

					Property node As _NodeClass

					Class _NodeClass

						Property id As String
						<JsonProperty("full_name")> Property full_name As String
						Property username As String

					End Class

				End Class

				Class _PageInfoClass

					Property end_cursor As String
					''' <summary>
					''' Like is_private, this flag is a String, so it must be compared or parsed as
					''' text rather than used as a Boolean.
					''' </summary>
					<JsonProperty("has_next_page")> Property has_next_page As String

				End Class

			End Class

		End Class

	End Class

End Class

Public Class _InstagramThirdStepClass

	Property user As _UserClass

	Class _UserClass

		Property biography As String
		<JsonProperty("public_email")> Property public_email As String
		<JsonProperty("public_phone_number")> Property public_phone_number As String
		<JsonProperty("contact_phone_number")> Property contact_phone_number As String
		<JsonProperty("city_name")> Property city_name As String
		Property category As String
		<JsonProperty("external_url")> Property external_url As String

	End Class

End Class
