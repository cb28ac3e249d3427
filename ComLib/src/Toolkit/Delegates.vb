' Declares HideMethod, a delegate type for a parameterless Sub.
Namespace Toolkit
Public Delegate Sub HideMethod()
End Namespace
