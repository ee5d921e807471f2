''' <summary>
''' Shows the offer to upgrade from this free version. It sells nothing and unlocks nothing.
''' </summary>
Public Class upgrade
End Class
