Imports Material.DB

Namespace DSZetaTableAdapters
    ''' <summary>Fills DSZeta's PND434_DET table from the database.</summary>
    Partial Public Class PND434_DETTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As DSZeta.PND434_DETDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim db As New SQLiteDatabase(Flag.DBPath)
            ' When ClearBeforeFill is False, fetched rows merge into the rows already present.
            ' preserveChanges True keeps local values on rows matched by primary key, and columns
            ' the table lacks are dropped.
            dataTable.Merge(db.GetDataTable("select * from PND434_DET"), True, MissingSchemaAction.Ignore)
            ' This returns the table's total row count after the merge, not the number of rows
            ' fetched.
            Return dataTable.Rows.Count
        End Function
    End Class
End Namespace
