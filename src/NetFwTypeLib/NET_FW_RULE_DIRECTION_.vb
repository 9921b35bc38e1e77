' Rule direction codes for the Direction property: 1 covers inbound traffic and 2 outbound, with
' numbering starting at 1.
Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

    <TypeIdentifier("58fbcf7c-e7a9-467c-80b3-fc65e8fcca08", "NetFwTypeLib.NET_FW_RULE_DIRECTION_")>
    Public Enum NET_FW_RULE_DIRECTION_ As Integer
        NET_FW_RULE_DIR_IN = 1
        NET_FW_RULE_DIR_OUT = 2
        NET_FW_RULE_DIR_MAX = 3
    End Enum
End Namespace
