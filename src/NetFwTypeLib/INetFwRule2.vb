Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

    ''' <summary>
    ''' Firewall rule interface identified by GUID {9C27C8DA-189B-4DDE-89F7-8B39A316782C}.
    ''' </summary>
    <ComImport()>
    <Guid("9C27C8DA-189B-4DDE-89F7-8B39A316782C")>
    <TypeIdentifier()>
    Public Interface INetFwRule2
        Inherits INetFwRule

        ''' <summary>
        ''' Gets or sets the Name property of the rule object.
        ''' <para>Query the rule name associated with the rule object.</para>
        ''' </summary>
        <DispId(1)>
        Shadows Property Name As <MarshalAs(UnmanagedType.BStr)> String

        ''' <summary>
        ''' Gets or sets the Description property of the rule object.
        ''' <para>Query the description associated with the rule object.</para>
        ''' </summary>
        <DispId(2)>
        Shadows Property Description As <MarshalAs(UnmanagedType.BStr)> String

        ''' <summary>
        ''' Gets or sets the Protocol property of the rule object.
        ''' <para>Query the protocol number associated with the rule object.</para>
        ''' </summary>
        <DispId(5)>
        Shadows Property Protocol As Integer

        ''' <summary>
        ''' Gets or sets the LocalPorts property of the rule object.
        ''' <para>Query the random local port number associated with the rule object.
        ''' A random port number as a keyword for the LocalPorts property indicates
        ''' the RPC service is specified.</para>
        ''' </summary>
        <DispId(6)>
        Shadows Property LocalPorts As <MarshalAs(UnmanagedType.BStr)> String

        ''' <summary>
        ''' Gets or sets the RemoteAddresses property of the rule object.
        ''' <para>Queries list of IP addresses associated with the rule object.</para>
        ''' </summary>
        <DispId(9)>
        Shadows Property RemoteAddresses As <MarshalAs(UnmanagedType.BStr)> String

        ''' <summary>
        ''' Gets or sets the Direction property of the rule object.
        ''' <para>Retrieves the direction the rule object is set to cover.</para>
        ''' </summary>
        <DispId(11)>
        Shadows Property Direction As NET_FW_RULE_DIRECTION_

        ''' <summary>
        ''' Gets or sets the Enabled property of the rule object.
        ''' <para>Retrieves whether a rule is administratively enabled.
        ''' This property will report whether the rule is administratively
        ''' disabled or enabled.</para>
        ''' </summary>
        <DispId(14)>
        Shadows Property Enabled As Boolean

        ''' <summary>
        ''' Gets or sets the Grouping property of the rule object.
        ''' <para>Retrieves the grouping a rule belongs to.</para>
        ''' </summary>
        <DispId(15)>
        Shadows Property Grouping As <MarshalAs(UnmanagedType.BStr)> String

        ''' <summary>
        ''' Gets or sets the Profiles property of the rule object.
        ''' <para>Retrieves the profiles the rule object is set to apply to.
        ''' Zero retrieved means the rule object applies to all profiles.</para>
        ''' </summary>
        <DispId(16)>
        Shadows Property Profiles As Integer

        ''' <summary>
        ''' Gets or sets the Action property of the rule object.
        ''' <para>Retrieves or sets the action to be processed. If the rule
        ''' criteria are met, then the action will be taken (allowed traffic or
        ''' blocked traffic).</para>
        ''' </summary>
        <DispId(18)>
        Shadows Property Action As NET_FW_ACTION_
    End Interface
End Namespace
