Option Strict Off
Option Explicit On

Partial Public Class webDataBaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StudyDataTable
        Inherits Global.System.Data.TypedTableBase(Of StudyRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event StudyRowChanged As StudyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event StudyRowDeleting As StudyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event StudyRowDeleted As StudyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddStudyRow(ByVal row As StudyRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddStudyRow( _
                    ByVal Patient_ID As String,  _
                    ByVal Modality As String,  _
                    ByVal Patient_Name As String,  _
                    ByVal DOB As String,  _
                    ByVal Study_Date As String,  _
                    ByVal Refering_Phys As String,  _
                    ByVal Study_Description As String,  _
                    ByVal Accession_No As String,  _
                    ByVal Study_time As String,  _
                    ByVal Sex As String) As StudyRow
            Dim rowStudyRow As StudyRow = CType(Me.NewRow,StudyRow)
            Dim columnValuesArray() As Object = New Object() {Patient_ID, Modality, Patient_Name, DOB, Study_Date, Refering_Phys, Study_Description, Accession_No, Study_time, Sex, Nothing}
            rowStudyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStudyRow)
            Return rowStudyRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StudyDataTable = CType(MyBase.Clone,StudyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StudyDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnPatient_ID = MyBase.Columns("Patient_ID")
            Me.columnModality = MyBase.Columns("Modality")
            Me.columnPatient_Name = MyBase.Columns("Patient_Name")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnStudy_Date = MyBase.Columns("Study_Date")
            Me.columnRefering_Phys = MyBase.Columns("Refering_Phys")
            Me.columnStudy_Description = MyBase.Columns("Study_Description")
            Me.columnAccession_No = MyBase.Columns("Accession_No")
            Me.columnStudy_time = MyBase.Columns("Study_time")
            Me.columnSex = MyBase.Columns("Sex")
            Me.columnPic = MyBase.Columns("Pic")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnPatient_ID = New Global.System.Data.DataColumn("Patient_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPatient_ID)
            Me.columnModality = New Global.System.Data.DataColumn("Modality", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModality)
            Me.columnPatient_Name = New Global.System.Data.DataColumn("Patient_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPatient_Name)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnStudy_Date = New Global.System.Data.DataColumn("Study_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudy_Date)
            Me.columnRefering_Phys = New Global.System.Data.DataColumn("Refering_Phys", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefering_Phys)
            Me.columnStudy_Description = New Global.System.Data.DataColumn("Study_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudy_Description)
            Me.columnAccession_No = New Global.System.Data.DataColumn("Accession_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccession_No)
            Me.columnStudy_time = New Global.System.Data.DataColumn("Study_time", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudy_time)
            Me.columnSex = New Global.System.Data.DataColumn("Sex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSex)
            Me.columnPic = New Global.System.Data.DataColumn("Pic", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPic)
            Me.columnPatient_ID.AllowDBNull = false
            Me.columnPatient_ID.MaxLength = 2147483647
            Me.columnModality.MaxLength = 2147483647
            Me.columnPatient_Name.MaxLength = 2147483647
            Me.columnDOB.MaxLength = 2147483647
            Me.columnStudy_Date.MaxLength = 2147483647
            Me.columnRefering_Phys.MaxLength = 2147483647
            Me.columnStudy_Description.MaxLength = 2147483647
            Me.columnAccession_No.MaxLength = 2147483647
            Me.columnStudy_time.MaxLength = 2147483647
            Me.columnSex.MaxLength = 2147483647
            Me.columnPic.AutoIncrement = true
            Me.columnPic.AutoIncrementSeed = -1
            Me.columnPic.AutoIncrementStep = -1
            Me.columnPic.AllowDBNull = false
            Me.columnPic.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewStudyRow() As StudyRow
            Return CType(Me.NewRow,StudyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StudyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StudyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent StudyRowChanged(Me, New StudyRowChangeEvent(CType(e.Row,StudyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent StudyRowChanging(Me, New StudyRowChangeEvent(CType(e.Row,StudyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent StudyRowDeleted(Me, New StudyRowChangeEvent(CType(e.Row,StudyRow), e.Action))
        End Sub
        
    End Class
    
End Class
