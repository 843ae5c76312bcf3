Option Strict Off
Option Explicit On

Partial Public Class DataBaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SeriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of SeriesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SeriesRowChanged As SeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SeriesRowDeleting As SeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SeriesRowDeleted As SeriesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSeriesRow(ByVal row As SeriesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSeriesRow(ByVal Patient_ID As String, ByVal Modality As String, ByVal Series_ID As String, ByVal Series_Description As String, ByVal Body_part As String, ByVal Image_Number As String, ByVal Total_Frames As String, ByVal DCMFile As String, ByVal parentStudyRowByStudy_Series As StudyRow, ByVal SeriesStorage As String) As SeriesRow
            Dim rowSeriesRow As SeriesRow = CType(Me.NewRow,SeriesRow)
            Dim columnValuesArray() As Object = New Object() {Patient_ID, Modality, Series_ID, Series_Description, Body_part, Image_Number, Total_Frames, DCMFile, Nothing, SeriesStorage}
            If (Not (parentStudyRowByStudy_Series) Is Nothing) Then
                columnValuesArray(8) = parentStudyRowByStudy_Series(7)
            End If
            rowSeriesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSeriesRow)
            Return rowSeriesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SeriesDataTable = CType(MyBase.Clone,SeriesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SeriesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPatient_ID = MyBase.Columns("Patient_ID")
            Me.columnModality = MyBase.Columns("Modality")
            Me.columnSeries_ID = MyBase.Columns("Series_ID")
            Me.columnSeries_Description = MyBase.Columns("Series_Description")
            Me.columnBody_part = MyBase.Columns("Body_part")
            Me.columnImage_Number = MyBase.Columns("Image_Number")
            Me.columnTotal_Frames = MyBase.Columns("Total_Frames")
            Me.columnDCMFile = MyBase.Columns("DCMFile")
            Me.columnStudyKey = MyBase.Columns("StudyKey")
            Me.columnSeriesStorage = MyBase.Columns("SeriesStorage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPatient_ID = New Global.System.Data.DataColumn("Patient_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPatient_ID)
            Me.columnModality = New Global.System.Data.DataColumn("Modality", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModality)
            Me.columnSeries_ID = New Global.System.Data.DataColumn("Series_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeries_ID)
            Me.columnSeries_Description = New Global.System.Data.DataColumn("Series_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeries_Description)
            Me.columnBody_part = New Global.System.Data.DataColumn("Body_part", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBody_part)
            Me.columnImage_Number = New Global.System.Data.DataColumn("Image_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_Number)
            Me.columnTotal_Frames = New Global.System.Data.DataColumn("Total_Frames", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Frames)
            Me.columnDCMFile = New Global.System.Data.DataColumn("DCMFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCMFile)
            Me.columnStudyKey = New Global.System.Data.DataColumn("StudyKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudyKey)
            Me.columnSeriesStorage = New Global.System.Data.DataColumn("SeriesStorage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesStorage)
            Me.columnPatient_ID.AllowDBNull = false
            Me.columnPatient_ID.MaxLength = 2147483647
            Me.columnModality.MaxLength = 2147483647
            Me.columnSeries_ID.MaxLength = 2147483647
            Me.columnSeries_Description.MaxLength = 2147483647
            Me.columnBody_part.MaxLength = 2147483647
            Me.columnImage_Number.MaxLength = 50
            Me.columnTotal_Frames.MaxLength = 2147483647
            Me.columnDCMFile.MaxLength = 2147483647
            Me.columnStudyKey.AllowDBNull = false
            Me.columnStudyKey.MaxLength = 2147483647
            Me.columnSeriesStorage.AllowDBNull = false
            Me.columnSeriesStorage.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSeriesRow() As SeriesRow
            Return CType(Me.NewRow,SeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SeriesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SeriesRowChanged(Me, New SeriesRowChangeEvent(CType(e.Row,SeriesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SeriesRowChanging(Me, New SeriesRowChangeEvent(CType(e.Row,SeriesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SeriesRowDeleted(Me, New SeriesRowChangeEvent(CType(e.Row,SeriesRow), e.Action))
        End Sub
        
    End Class
    
End Class
