' Fills the DGW1 grid, when the form loads, with a fixed list of SQL Server object-type labels,
' one row per label, each with a Boolean default beside it. The load handler repeats one pattern
' for every entry: it adds a row, writes the label into cell 0 of that row and writes the default
' into cell 1. Rows appear in the order they are added, so the position of each label is set
' entirely by the order of the statements here.
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Public Class Form4

    ''' <summary>
    ''' Only appends rows and never clears DGW1, so these entries land after any rows the grid
    ''' already holds.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' r is a template row. A DataGridViewRow object can belong to only one grid, so the first
        ' Add takes r itself and every later Add passes r.Clone(); passing r a second time would
        ' raise an InvalidOperationException.
        Dim r As New DataGridViewRow

        DGW1.Rows.Add(r)
        ' Count - 2 points at the row just added only while the grid keeps its blank new-row entry
        ' last, because Rows.Add inserts ahead of that entry. For example, with only the new-row
        ' entry present Count is 1; after the Add it is 2, and index 0 is the added row. Without
        ' that trailing entry, this index would write into the previously added row.
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "ApplicationRole"
        ' Cell 1 takes the label's Boolean default. Five entries set it to True: StoredProcedure,
        ' the Table ForeignKeys and Indexses entries, UserDefinedFunction and View.
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "AsymmetricKey"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Certificate"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        ' Labels are stored exactly as written, including the trailing space here and in
        ' UserDefinedAggregate, UserDefinedDataType and XmlSchemaCollection, so any code comparing
        ' against the cell text must match it character for character.
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "DatabaseRole "
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Default"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "ExtendedStoredProcedure"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "FullTextCatalog"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "MessageType"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "PartitionFunction"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "PartitionScheme"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "RemoteServiceBinding"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Rule"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Schema"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "ServiceBroker"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "ServiceContract"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "ServiceQueue"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "ServiceRoute"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "SqlAssembly"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "StoredProcedure"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = True
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "SymmetricKey"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Synonym"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        ' Entries beginning with "Table =>" and padded with spaces read as sub-items of the Table
        ' row, but they are plain text, so the grid itself keeps no link between them and Table.
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       Checks"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       Columns"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       ForeignKeys"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = True
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       FullTextIndex"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       Indexses"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = True
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       PartitionSchemeParameters"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       Statistics"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "Table =>       Triggers"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "User"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "UserDefinedAggregate "
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "UserDefinedDataType "
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "UserDefinedFunction"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = True
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "UserDefinedType"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False
        DGW1.Rows.Add(r.Clone())
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "View"
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = True
        DGW1.Rows.Add(r.Clone())
        ' This is the last entry. Because every value is written to Count - 2, a new entry
        ' inserted anywhere in the sequence needs its own Add call placed directly before its two
        ' cell assignments; otherwise it would overwrite the previous row.
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(0).Value = "XmlSchemaCollection "
        DGW1.Rows(DGW1.Rows.Count - 2).Cells(1).Value = False

    End Sub
End Class
