Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's Save writes a value that was never assigned as empty, so that a setting left at its
        ''' default comes back blank. Every value is loaded and assigned to itself first.
        ''' </summary>
        Public Overrides Sub Save()
            Dim loaded As Object = Me("upgraded")
            For Each value As Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            MyBase.Save()
        End Sub

    End Class

End Namespace
