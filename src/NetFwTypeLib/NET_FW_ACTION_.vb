' Rule action codes for the Action property: 0 blocks traffic and 1 allows it.
Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

    <TypeIdentifier("58fbcf7c-e7a9-467c-80b3-fc65e8fcca08", "NetFwTypeLib.NET_FW_ACTION_")>
    Public Enum NET_FW_ACTION_ As Integer
        NET_FW_ACTION_BLOCK = 0
        NET_FW_ACTION_ALLOW = 1
        NET_FW_ACTION_MAX = 2
    End Enum
End Namespace
