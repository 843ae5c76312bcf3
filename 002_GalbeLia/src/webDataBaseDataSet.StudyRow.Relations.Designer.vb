Partial Public Class webDataBaseDataSet
    Inherits Global.System.Data.DataSet
    
    
    Partial Public Class StudyRow
        Inherits Global.System.Data.DataRow
        
        Private tableStudy As StudyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStudy = CType(Me.Table,StudyDataTable)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Friend Shared Function GetRelationByName(ByVal relations As Object, ByVal relationName As Object) As Object
            Return DirectCast(relations, Global.System.Data.DataRelationCollection)(DirectCast(relationName, String))
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Friend Shared Function GetChildRowsOf(ByVal row As Object, ByVal relation As Object) As Object
            Return DirectCast(row, Global.System.Data.DataRow).GetChildRows(DirectCast(relation, Global.System.Data.DataRelation))
        End Function
        
    End Class
    
End Class
