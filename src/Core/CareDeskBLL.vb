' Declares an empty public class; it has no members or behaviour.
Namespace Cylaza.Mediware.CAS.Core
    Public Class CareDeskBLL
    End Class
End Namespace
