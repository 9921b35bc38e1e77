Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

    ''' <summary>
    ''' Firewall policy interface identified by GUID {98325047-C671-4174-8D81-DEFCD3F03186}.
    ''' </summary>
    <ComImport()>
    <Guid("98325047-C671-4174-8D81-DEFCD3F03186")>
    <TypeIdentifier()>
    Public Interface INetFwPolicy2

        ''' <summary>
        ''' Gets the Rules property of the policy object.
        ''' <para>Returns the collection that represent the firewall rules for
        ''' the current profile.</para>
        ''' </summary>
        <DispId(7)>
        ReadOnly Property Rules As <MarshalAs(UnmanagedType.Interface)> INetFwRules
    End Interface
End Namespace
