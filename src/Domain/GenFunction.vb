Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Declares no members, so instances carry only what Object provides.
    ''' </summary>
    Public Class GenFunction
    End Class
End Namespace
