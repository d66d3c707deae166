Partial Class SearchSettingsForm

End Class
