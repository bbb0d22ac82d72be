Option Strict Off
Option Explicit On

Namespace Roles
    
    Public Enum XmlCodeTablePermState
        NotSet
        Granted
        Denied
    End Enum
End Namespace
