' Declares a public class that has no members.
Namespace Cylaza.Mediware.CAS.Core
    Public Class IPMedicineRequestBLL
    End Class
End Namespace
