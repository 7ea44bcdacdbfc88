''' <summary>
''' Values shared by the forms: which box started a lookup, and the ODBC connection strings of the
''' scanned-chart database (table chart) and of the old-chart mapping database (table _PNMapData).
''' Driver, database and login live in the DSNs Scan and Nix.
''' </summary>
Module modMain

    ' 0 chart number, 1 registration number, 2 name. SolvivikScan sets it, frmCheck reads it.
    Public EnterNum As Integer

    ' Built on each use, so the next lookup goes to the address that frmIP saved last.
    Public ReadOnly Property strPath As String
        Get
            Return "DSN=Scan;Server=" & My.Settings.strNewPath
        End Get
    End Property

    Public ReadOnly Property strPathNix As String
        Get
            Return "DSN=Nix;Server=" & My.Settings.strNewPath
        End Get
    End Property

End Module
