Namespace NetFwTypeLib

    ''' <summary>
    ''' Firewall rules collection interface identified by GUID {9C4C6277-5027-441E-AFAE-CA1F542DA009}.
    ''' </summary>
    <ComImport()>
    <Guid("9C4C6277-5027-441E-AFAE-CA1F542DA009")>
    <TypeIdentifier()>
    Public Interface INetFwRules

        ''' <summary>
        ''' Adds a rule to the collection.
        ''' </summary>
        <DispId(2)>
        Sub Add(<[In], MarshalAs(UnmanagedType.Interface)> rule As INetFwRule)

        ''' <summary>
        ''' Removes the rule of that name from the collection.
        ''' </summary>
        <DispId(3)>
        Sub Remove(<[In], MarshalAs(UnmanagedType.BStr)> Name As String)
    End Interface
End Namespace
