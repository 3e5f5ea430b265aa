' Edition check: IsProVersion always answers False, so callers see the standard edition.
Imports ExceptionHandler

Module mRegistration

    Public Function IsProVersion() As Boolean
        Return False
    End Function


End Module
