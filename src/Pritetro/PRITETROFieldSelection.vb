' Three-way choice numbered 0 to 2, so an unset value reads as BMSValue.
Namespace Pritetro
Public Enum PRITETROFieldSelection
    BMSValue
    PRITETROValue
    Equal
End Enum
End Namespace
