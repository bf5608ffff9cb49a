Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono speichert einen Wert, der noch auf seinem Standardwert steht, leer, und liest ihn
        ''' beim nächsten Start leer zurück. Jeder Wert wird daher vor dem Speichern einmal gesetzt.
        ''' </summary>
        Public Overrides Sub Save()
            For Each Eigenschaft As Global.System.Configuration.SettingsProperty In Properties
                Me(Eigenschaft.Name) = Me(Eigenschaft.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
