Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPrint"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsPrint
    Inherits Global.System.Data.DataSet
    
    Private tablerkd As rkdDataTable

    Private tableckd As ckdDataTable

    Private tabletjd As tjdDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property rkd() As rkdDataTable
        Get
            Return Me.tablerkd
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ckd() As ckdDataTable
        Get
            Return Me.tableckd
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tjd() As tjdDataTable
        Get
            Return Me.tabletjd
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(True),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Public Sub New()
        Me.InitClass()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablerkd = CType(MyBase.Tables("rkd"), rkdDataTable)
        If initTable AndAlso Me.tablerkd IsNot Nothing Then Me.tablerkd.InitVars()
        Me.tableckd = CType(MyBase.Tables("ckd"), ckdDataTable)
        If initTable AndAlso Me.tableckd IsNot Nothing Then Me.tableckd.InitVars()
        Me.tabletjd = CType(MyBase.Tables("tjd"), tjdDataTable)
        If initTable AndAlso Me.tabletjd IsNot Nothing Then Me.tabletjd.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "dsPrint"
        Me.tablerkd = New rkdDataTable()
        MyBase.Tables.Add(Me.tablerkd)
        Me.tableckd = New ckdDataTable()
        MyBase.Tables.Add(Me.tableckd)
        Me.tabletjd = New tjdDataTable()
        MyBase.Tables.Add(Me.tabletjd)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializerkd() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeckd() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetjd() As Boolean
        Return False
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class rkdDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private column编码 As Global.System.Data.DataColumn

        Private column名称 As Global.System.Data.DataColumn

        Private column规格 As Global.System.Data.DataColumn

        Private column单位 As Global.System.Data.DataColumn

        Private column产地 As Global.System.Data.DataColumn

        Private column批号 As Global.System.Data.DataColumn

        Private column数量 As Global.System.Data.DataColumn

        Private column有效期 As Global.System.Data.DataColumn

        Private column进价 As Global.System.Data.DataColumn

        Private column零售价 As Global.System.Data.DataColumn

        Private column进价金额 As Global.System.Data.DataColumn

        Private column零售金额 As Global.System.Data.DataColumn

        Private column进销差价 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public Sub New()
            Me.TableName = "rkd"
            Me.InitClass()
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend Sub InitVars()
            Me.column编码 = MyBase.Columns("编码")
            Me.column名称 = MyBase.Columns("名称")
            Me.column规格 = MyBase.Columns("规格")
            Me.column单位 = MyBase.Columns("单位")
            Me.column产地 = MyBase.Columns("产地")
            Me.column批号 = MyBase.Columns("批号")
            Me.column数量 = MyBase.Columns("数量")
            Me.column有效期 = MyBase.Columns("有效期")
            Me.column进价 = MyBase.Columns("进价")
            Me.column零售价 = MyBase.Columns("零售价")
            Me.column进价金额 = MyBase.Columns("进价金额")
            Me.column零售金额 = MyBase.Columns("零售金额")
            Me.column进销差价 = MyBase.Columns("进销差价")
        End Sub

        Private Sub InitClass()
            Me.column编码 = MyBase.Columns.Add("编码", GetType(String))
            Me.column名称 = MyBase.Columns.Add("名称", GetType(String))
            Me.column规格 = MyBase.Columns.Add("规格", GetType(String))
            Me.column单位 = MyBase.Columns.Add("单位", GetType(String))
            Me.column产地 = MyBase.Columns.Add("产地", GetType(String))
            Me.column批号 = MyBase.Columns.Add("批号", GetType(String))
            Me.column数量 = MyBase.Columns.Add("数量", GetType(Decimal))
            Me.column有效期 = MyBase.Columns.Add("有效期", GetType(String))
            Me.column进价 = MyBase.Columns.Add("进价", GetType(Decimal))
            Me.column零售价 = MyBase.Columns.Add("零售价", GetType(Decimal))
            Me.column进价金额 = MyBase.Columns.Add("进价金额", GetType(Decimal))
            Me.column零售金额 = MyBase.Columns.Add("零售金额", GetType(Decimal))
            Me.column进销差价 = MyBase.Columns.Add("进销差价", GetType(Decimal))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 编码Column() As Global.System.Data.DataColumn
            Get
                Return Me.column编码
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 规格Column() As Global.System.Data.DataColumn
            Get
                Return Me.column规格
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 单位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column单位
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 产地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column产地
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 批号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column批号
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数量
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 有效期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有效期
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 进价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column进价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 零售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column零售价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 进价金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column进价金额
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 零售金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column零售金额
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 进销差价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column进销差价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Event rkdRowChanging As rkdRowChangeEventHandler

        Public Event rkdRowChanged As rkdRowChangeEventHandler

        Public Event rkdRowDeleting As rkdRowChangeEventHandler

        Public Event rkdRowDeleted As rkdRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddrkdRow(ByVal row As rkdRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New rkdDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New rkdRow(builder)
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ckdDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private column名称 As Global.System.Data.DataColumn

        Private column规格 As Global.System.Data.DataColumn

        Private column单位 As Global.System.Data.DataColumn

        Private column产地 As Global.System.Data.DataColumn

        Private column批号 As Global.System.Data.DataColumn

        Private column有效期 As Global.System.Data.DataColumn

        Private column数量 As Global.System.Data.DataColumn

        Private column售价 As Global.System.Data.DataColumn

        Private column售价金额 As Global.System.Data.DataColumn

        Private column备注 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public Sub New()
            Me.TableName = "ckd"
            Me.InitClass()
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend Sub InitVars()
            Me.column名称 = MyBase.Columns("名称")
            Me.column规格 = MyBase.Columns("规格")
            Me.column单位 = MyBase.Columns("单位")
            Me.column产地 = MyBase.Columns("产地")
            Me.column批号 = MyBase.Columns("批号")
            Me.column有效期 = MyBase.Columns("有效期")
            Me.column数量 = MyBase.Columns("数量")
            Me.column售价 = MyBase.Columns("售价")
            Me.column售价金额 = MyBase.Columns("售价金额")
            Me.column备注 = MyBase.Columns("备注")
        End Sub

        Private Sub InitClass()
            Me.column名称 = MyBase.Columns.Add("名称", GetType(String))
            Me.column规格 = MyBase.Columns.Add("规格", GetType(String))
            Me.column单位 = MyBase.Columns.Add("单位", GetType(String))
            Me.column产地 = MyBase.Columns.Add("产地", GetType(String))
            Me.column批号 = MyBase.Columns.Add("批号", GetType(String))
            Me.column有效期 = MyBase.Columns.Add("有效期", GetType(String))
            Me.column数量 = MyBase.Columns.Add("数量", GetType(Decimal))
            Me.column售价 = MyBase.Columns.Add("售价", GetType(Decimal))
            Me.column售价金额 = MyBase.Columns.Add("售价金额", GetType(Decimal))
            Me.column备注 = MyBase.Columns.Add("备注", GetType(String))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 规格Column() As Global.System.Data.DataColumn
            Get
                Return Me.column规格
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 单位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column单位
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 产地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column产地
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 批号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column批号
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 有效期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有效期
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数量
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column售价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 售价金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column售价金额
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 备注Column() As Global.System.Data.DataColumn
            Get
                Return Me.column备注
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Event ckdRowChanging As ckdRowChangeEventHandler

        Public Event ckdRowChanged As ckdRowChangeEventHandler

        Public Event ckdRowDeleting As ckdRowChangeEventHandler

        Public Event ckdRowDeleted As ckdRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddckdRow(ByVal row As ckdRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ckdDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ckdRow(builder)
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tjdDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private column名称 As Global.System.Data.DataColumn

        Private column规格 As Global.System.Data.DataColumn

        Private column单位 As Global.System.Data.DataColumn

        Private column厂商 As Global.System.Data.DataColumn

        Private column数量 As Global.System.Data.DataColumn

        Private column原批发价 As Global.System.Data.DataColumn

        Private column原零售价 As Global.System.Data.DataColumn

        Private column现批发价 As Global.System.Data.DataColumn

        Private column现零售价 As Global.System.Data.DataColumn

        Private column批发损溢 As Global.System.Data.DataColumn

        Private column零售损溢 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public Sub New()
            Me.TableName = "tjd"
            Me.InitClass()
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend Sub InitVars()
            Me.column名称 = MyBase.Columns("名称")
            Me.column规格 = MyBase.Columns("规格")
            Me.column单位 = MyBase.Columns("单位")
            Me.column厂商 = MyBase.Columns("厂商")
            Me.column数量 = MyBase.Columns("数量")
            Me.column原批发价 = MyBase.Columns("原批发价")
            Me.column原零售价 = MyBase.Columns("原零售价")
            Me.column现批发价 = MyBase.Columns("现批发价")
            Me.column现零售价 = MyBase.Columns("现零售价")
            Me.column批发损溢 = MyBase.Columns("批发损溢")
            Me.column零售损溢 = MyBase.Columns("零售损溢")
        End Sub

        Private Sub InitClass()
            Me.column名称 = MyBase.Columns.Add("名称", GetType(String))
            Me.column规格 = MyBase.Columns.Add("规格", GetType(String))
            Me.column单位 = MyBase.Columns.Add("单位", GetType(String))
            Me.column厂商 = MyBase.Columns.Add("厂商", GetType(String))
            Me.column数量 = MyBase.Columns.Add("数量", GetType(Decimal))
            Me.column原批发价 = MyBase.Columns.Add("原批发价", GetType(Decimal))
            Me.column原零售价 = MyBase.Columns.Add("原零售价", GetType(Decimal))
            Me.column现批发价 = MyBase.Columns.Add("现批发价", GetType(Decimal))
            Me.column现零售价 = MyBase.Columns.Add("现零售价", GetType(Decimal))
            Me.column批发损溢 = MyBase.Columns.Add("批发损溢", GetType(Decimal))
            Me.column零售损溢 = MyBase.Columns.Add("零售损溢", GetType(Decimal))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 规格Column() As Global.System.Data.DataColumn
            Get
                Return Me.column规格
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 单位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column单位
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 厂商Column() As Global.System.Data.DataColumn
            Get
                Return Me.column厂商
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数量
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 原批发价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原批发价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 原零售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原零售价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 现批发价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column现批发价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 现零售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column现零售价
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 批发损溢Column() As Global.System.Data.DataColumn
            Get
                Return Me.column批发损溢
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 零售损溢Column() As Global.System.Data.DataColumn
            Get
                Return Me.column零售损溢
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Event tjdRowChanging As tjdRowChangeEventHandler

        Public Event tjdRowChanged As tjdRowChangeEventHandler

        Public Event tjdRowDeleting As tjdRowChangeEventHandler

        Public Event tjdRowDeleted As tjdRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtjdRow(ByVal row As tjdRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tjdDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tjdRow(builder)
        End Function
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class rkdRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As rkdRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As rkdRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ckdRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ckdRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ckdRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tjdRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tjdRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tjdRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Public Delegate Sub rkdRowChangeEventHandler(ByVal sender As Object, ByVal e As rkdRowChangeEvent)

    Public Delegate Sub ckdRowChangeEventHandler(ByVal sender As Object, ByVal e As ckdRowChangeEvent)

    Public Delegate Sub tjdRowChangeEventHandler(ByVal sender As Object, ByVal e As tjdRowChangeEvent)

    Partial Public Class rkdRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ckdRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class tjdRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
