Option Strict Off
Option Explicit On

Namespace Roles
    
    Public Enum XmlSystemRoleBatchTypePermState
        Deny
        Grant
    End Enum
End Namespace
