Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class Form4Tests

    ' The start: My.MyApplication creates the main form, which lists the kinds once it is shown.
    <Fact>
    Public Sub MainFormListsKindsWithDropSupport()
        ' ZENLAVEL.My.MyApplication is looked up by its full name through reflection because the
        ' test cannot name it directly.
        Dim appType As Type = GetType(ZENLAVEL.Form4).Assembly.GetType("ZENLAVEL.My.MyApplication")
        ' Passing True lets Activator use a non-public constructor.
        Dim app As Object = Activator.CreateInstance(appType, True)
        ' OnCreateMainForm is protected, so it is invoked by reflection; this assigns MainForm
        ' without starting the application's message loop.
        appType.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim form As Form = appType.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(app)
        Assert.IsType(Of ZENLAVEL.Form4)(form)
        Assert.Equal("DROP поддерживается для:", form.Text)

        form.Show()
        Try
            ' The string indexer finds a control by its Name in the form's top-level Controls
            ' collection.
            Dim grid As DataGridView = form.Controls("DGW1")
            Dim kinds As New List(Of String)
            Dim droppable As New List(Of String)
            For Each row As DataGridViewRow In grid.Rows
                ' The grid's trailing placeholder row for new entries holds no data and is
                ' skipped.
                If row.IsNewRow Then Continue For
                kinds.Add(row.Cells(0).Value)
                ' The second cell's value is converted implicitly to Boolean; only rows whose
                ' value is True are collected.
                If row.Cells(1).Value Then droppable.Add(row.Cells(0).Value)
            Next
            ' Assert.Equal compares the sequences in order and exactly, so row order, trailing
            ' spaces and inner padding must all match.
            Assert.Equal({"ApplicationRole", "AsymmetricKey", "Certificate", "DatabaseRole ", "Default",
                          "ExtendedStoredProcedure", "FullTextCatalog", "MessageType", "PartitionFunction",
                          "PartitionScheme", "RemoteServiceBinding", "Rule", "Schema", "ServiceBroker",
                          "ServiceContract", "ServiceQueue", "ServiceRoute", "SqlAssembly", "StoredProcedure",
                          "SymmetricKey", "Synonym", "Table", "Table =>       Checks", "Table =>       Columns", "Table =>       ForeignKeys",
                          "Table =>       FullTextIndex", "Table =>       Indexses", "Table =>       PartitionSchemeParameters", "Table =>       Statistics",
                          "Table =>       Triggers", "User", "UserDefinedAggregate ", "UserDefinedDataType ",
                          "UserDefinedFunction", "UserDefinedType", "View", "XmlSchemaCollection "}, kinds)
            Assert.Equal({"StoredProcedure", "Table =>       ForeignKeys", "Table =>       Indexses", "UserDefinedFunction", "View"}, droppable)
            Assert.True(grid.Columns(0).ReadOnly AndAlso grid.Columns(1).ReadOnly)
        Finally
            ' Finally closes the shown form even when an assertion fails.
            form.Close()
        End Try
    End Sub
End Class
