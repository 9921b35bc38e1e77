Namespace NetFwTypeLib

    ''' <summary>
    ''' Firewall rule interface identified by GUID {AF230D27-BABA-4E42-ACED-F524F22CFCE2}.
    ''' </summary>
    <ComImport()>
    <Guid("AF230D27-BABA-4E42-ACED-F524F22CFCE2")>
    <TypeIdentifier()>
    Public Interface INetFwRule
    End Interface
End Namespace
