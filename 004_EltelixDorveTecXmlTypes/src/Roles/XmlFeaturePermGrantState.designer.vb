Option Strict Off
Option Explicit On

Namespace Roles
    
    Public Enum XmlFeaturePermGrantState
        Deny
        Grant
    End Enum
End Namespace
