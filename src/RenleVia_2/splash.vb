' Declares a sealed splash class whose body adds no members.
Namespace RenleVia_2
Public NotInheritable Class splash

End Class
End Namespace
