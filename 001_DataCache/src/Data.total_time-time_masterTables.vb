' Holds two typed in-memory tables inside the Data dataset: total_time, keyed by a unique integer
' tt_eid with three Double columns that default to zero, and time_master, with thirteen typed
' columns. Rows come from NewRow, which routes through NewRowFromBuilder so every row is a typed
' row; callers fill them, or the Add…Row overloads fill them by position through ItemArray, and
' then add them to Rows, where the key constraint is checked. In total_timeDataTable, InitClass
' creates the columns and key, while InitVars only re-reads existing columns by name, which Clone
' and the serialization constructor rely on. The row-event overrides pass each base event on as a
' typed event. GetTypedTableSchema gives XML serialization a schema type and registers the dataset
' schema in the caller's set only when no byte-identical copy is already there.
Partial Public Class Data
	Inherits Global.System.Data.DataSet

	Partial Public Class total_timeDataTable
		Inherits Global.System.Data.TypedTableBase(Of total_timeRow)

		''' <summary>
		''' Adds a row made earlier by Newtotal_timeRow. Rows.Add checks the primary key, so a
		''' second row with an existing tt_eid throws a ConstraintException and the row stays
		''' detached.
		''' </summary>
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Overloads Sub Addtotal_timeRow(ByVal row As total_timeRow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' Builds, fills and adds a row in one call and returns it. tt_total is stored exactly as
		''' passed and is never worked out from the other two values, so Addtotal_timeRow(7, 40, 5,
		''' 45) and Addtotal_timeRow(7, 40, 5, 0) are both accepted as given.
		''' </summary>
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Overloads Function Addtotal_timeRow(ByVal tt_eid As Integer, ByVal tt_regular As Double, ByVal tt_overtime As Double, ByVal tt_total As Double) As total_timeRow
			' NewRow calls NewRowFromBuilder, so the cast always succeeds; the row is detached
			' until Rows.Add.
			Dim rowtotal_timeRow As total_timeRow = CType(Me.NewRow, total_timeRow)
			Dim columnValuesArray() As Object = New Object() {tt_eid, tt_regular, tt_overtime, tt_total}
			' ItemArray assigns by position, so the array must follow the column order set in
			' InitClass: tt_eid, tt_regular, tt_overtime, tt_total. This assignment replaces the
			' zero defaults.
			rowtotal_timeRow.ItemArray = columnValuesArray
			Me.Rows.Add(rowtotal_timeRow)
			Return rowtotal_timeRow
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Function FindBytt_eid(ByVal tt_eid As Integer) As total_timeRow
			' Rows.Find searches the table's primary key, which InitClass sets to tt_eid through
			' the key constraint. It returns Nothing when no row has that value, so callers must
			' check the result before using it.
			Return CType(Me.Rows.Find(New Object() {tt_eid}), total_timeRow)
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Overrides Function Clone() As Global.System.Data.DataTable
			' Points the copy's typed column fields at the copy's own columns. Without this, the
			' column fields on the copy would not refer to the columns that the copy holds.
			Dim cln As total_timeDataTable = CType(MyBase.Clone, total_timeDataTable)
			cln.InitVars()
			Return cln
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
			' The base clone and copy logic calls this, so copies are total_timeDataTable objects
			' and not plain DataTables.
			Return New total_timeDataTable()
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Friend Sub InitVars()
			Me.columntt_eid = MyBase.Columns("tt_eid")
			Me.columntt_regular = MyBase.Columns("tt_regular")
			Me.columntt_overtime = MyBase.Columns("tt_overtime")
			Me.columntt_total = MyBase.Columns("tt_total")
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Private Sub InitClass()
			' The order in which columns are added fixes the ItemArray positions that
			' Addtotal_timeRow depends on.
			Me.columntt_eid = New Global.System.Data.DataColumn("tt_eid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columntt_eid)
			Me.columntt_regular = New Global.System.Data.DataColumn("tt_regular", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columntt_regular)
			Me.columntt_overtime = New Global.System.Data.DataColumn("tt_overtime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columntt_overtime)
			Me.columntt_total = New Global.System.Data.DataColumn("tt_total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columntt_total)
			' The final True makes this constraint the primary key on tt_eid, which FindBytt_eid
			' and the duplicate check in Rows.Add rely on.
			Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntt_eid}, True))
			' Sets the column-level flags to match the key, so tt_eid can never be DBNull or
			' repeated.
			Me.columntt_eid.AllowDBNull = False
			Me.columntt_eid.Unique = True
			' With zero defaults, a row from Newtotal_timeRow holds 0 rather than DBNull in the
			' three Double columns until they are set.
			Me.columntt_regular.DefaultValue = CType(0R, Double)
			Me.columntt_overtime.DefaultValue = CType(0R, Double)
			Me.columntt_total.DefaultValue = CType(0R, Double)
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Function Newtotal_timeRow() As total_timeRow
			' Returns a detached row with the zero defaults. It joins the table only when passed
			' to Addtotal_timeRow.
			Return CType(Me.NewRow, total_timeRow)
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
			' Called by the base NewRow; this is what makes every row in the table a
			' total_timeRow.
			Return New total_timeRow(builder)
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Function GetRowType() As Global.System.Type
			' Tells the base class which row type this table holds.
			Return GetType(total_timeRow)
		End Function

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			' The base handler runs first so ordinary RowChanged subscribers see the change before
			' the typed event fires. The cast holds because every row comes from
			' NewRowFromBuilder.
			MyBase.OnRowChanged(e)
			RaiseEvent total_timeRowChanged(Me, New total_timeRowChangeEvent(CType(e.Row, total_timeRow), e.Action))
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			' Fires before the change is applied; an exception thrown by a handler stops the
			' change.
			MyBase.OnRowChanging(e)
			RaiseEvent total_timeRowChanging(Me, New total_timeRowChangeEvent(CType(e.Row, total_timeRow), e.Action))
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			' Fires after the row is marked deleted and carries the same row and action as the
			' base event.
			MyBase.OnRowDeleted(e)
			RaiseEvent total_timeRowDeleted(Me, New total_timeRowChangeEvent(CType(e.Row, total_timeRow), e.Action))
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			' Fires before deletion; as with changing, a handler that throws prevents the delete.
			MyBase.OnRowDeleting(e)
			RaiseEvent total_timeRowDeleting(Me, New total_timeRowChangeEvent(CType(e.Row, total_timeRow), e.Action))
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Sub Removetotal_timeRow(ByVal row As total_timeRow)
			' Rows.Remove takes the row out of the table entirely rather than marking it Deleted,
			' so no pending delete stays in the table.
			Me.Rows.Remove(row)
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
			' Builds a schema type made of a lax wildcard allowing any number of XML Schema
			' elements, followed by one required diffgram element, plus fixed attributes naming
			' the dataset namespace and this table's type name.
			Dim [type] As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
			Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
			' A throwaway Data instance, used only to read its namespace and serializable schema.
			Dim ds As Data = New Data()
			Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
			any1.Namespace = "http://www.w3.org/2001/XMLSchema"
			any1.MinOccurs = New Decimal(0)
			any1.MaxOccurs = Decimal.MaxValue
			any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
			sequence.Items.Add(any1)
			Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
			any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
			any2.MinOccurs = New Decimal(1)
			any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
			sequence.Items.Add(any2)
			Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
			attribute1.Name = "namespace"
			attribute1.FixedValue = ds.Namespace
			[type].Attributes.Add(attribute1)
			Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
			attribute2.Name = "tableTypeName"
			attribute2.FixedValue = "total_timeDataTable"
			[type].Attributes.Add(attribute2)
			[type].Particle = sequence
			' If the set already has schemas for this target namespace, each one is compared with
			' this schema as serialized bytes, so an identical schema is not added twice.
			Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
			If xs.Contains(dsSchema.TargetNamespace) Then
				Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
				Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
				Try
					Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
					dsSchema.Write(s1)
					Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
					Do While schemas.MoveNext
						schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
						' Truncates s2 so each candidate schema is written into an empty stream.
						s2.SetLength(0)
						schema.Write(s2)
						' Streams of different lengths cannot match, so the byte comparison is
						' skipped for them.
						If (s1.Length = s2.Length) Then
							s1.Position = 0
							s2.Position = 0
							' Each test reads one byte from both streams. The loop ends when s1 is
							' exhausted or a pair of bytes differs.
							Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte = s2.ReadByte))
							Loop
							If (s1.Position = s1.Length) Then
								Return [type]
							End If
						End If
					Loop
				Finally
					' Runs on every exit, including the early Return inside the loop, so both
					' streams are closed.
					If (Not (s1) Is Nothing) Then
						s1.Close()
					End If
					If (Not (s2) Is Nothing) Then
						s2.Close()
					End If
				End Try
			End If
			' Reached when no schema with this namespace exists or none matched.
			xs.Add(dsSchema)
			Return [type]
		End Function

	End Class

	<Global.System.Serializable(),
	 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
	Partial Public Class time_masterDataTable
		Inherits Global.System.Data.TypedTableBase(Of time_masterRow)

		''' <summary>
		''' These column fields back the …Column properties below. They stay Nothing until InitClass
		''' or InitVars assigns them.
		''' </summary>
		Private columntm_tid As Global.System.Data.DataColumn

		Private columntm_eid As Global.System.Data.DataColumn

		Private columntm_status As Global.System.Data.DataColumn

		Private columntm_wcid As Global.System.Data.DataColumn

		Private columntm_toid As Global.System.Data.DataColumn

		Private columntm_desc As Global.System.Data.DataColumn

		Private columntm_date As Global.System.Data.DataColumn

		Private columntm_in As Global.System.Data.DataColumn

		Private columntm_out As Global.System.Data.DataColumn

		Private columntm_hours As Global.System.Data.DataColumn

		Private columntm_note As Global.System.Data.DataColumn

		Private columntm_computerName As Global.System.Data.DataColumn

		Private columntm_lockout As Global.System.Data.DataColumn

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Sub New()
			' BeginInit and EndInit bracket InitClass so the table treats column and constraint
			' setup as one batch, completed at EndInit.
			MyBase.New()
			Me.TableName = "time_master"
			Me.BeginInit()
			Me.InitClass()
			Me.EndInit()
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Friend Sub New(ByVal table As Global.System.Data.DataTable)
			' Copies table-level settings from another table without copying columns or rows.
			' CaseSensitive, Locale and Namespace are copied only when they differ from the
			' source's dataset, so values inherited from the dataset keep following the dataset.
			' The source must belong to a DataSet, because table.DataSet is read directly.
			MyBase.New()
			Me.TableName = table.TableName
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by their ToString names rather than by reference.
			If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
				Me.Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
			' The base constructor restores the columns from serialized data, and InitVars then
			' binds the typed fields to them by name.
			MyBase.New(info, context)
			Me.InitVars()
		End Sub

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_tidColumn() As Global.System.Data.DataColumn
			Get
				' Returns Nothing if read before InitClass or InitVars has run.
				Return Me.columntm_tid
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_eidColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_eid
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_statusColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_status
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_wcidColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_wcid
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_toidColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_toid
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_descColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_desc
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_dateColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_date
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_inColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_in
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_outColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_out
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_hoursColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_hours
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_noteColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_note
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_computerNameColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_computerName
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public ReadOnly Property tm_lockoutColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columntm_lockout
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),
		 Global.System.ComponentModel.Browsable(False)>
		Public ReadOnly Property Count() As Integer
			Get
				' Browsable(False) hides this count from designer property grids; the value is the
				' same as Rows.Count.
				Return Me.Rows.Count
			End Get
		End Property

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Default ReadOnly Property Item(ByVal index As Integer) As time_masterRow
			Get
				' Uses a zero-based index. An index outside 0 to Count - 1 throws rather than
				' returning Nothing.
				Return CType(Me.Rows(index), time_masterRow)
			End Get
		End Property

		''' <summary>
		''' These four events carry the affected row already typed as time_masterRow, so handlers
		''' need no cast.
		''' </summary>
		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Event time_masterRowChanging As time_masterRowChangeEventHandler

		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Event time_masterRowChanged As time_masterRowChangeEventHandler

		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Event time_masterRowDeleting As time_masterRowChangeEventHandler

		<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Event time_masterRowDeleted As time_masterRowChangeEventHandler

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Overloads Sub Addtime_masterRow(ByVal row As time_masterRow)
			' Adds a row created with NewRow and filled by the caller; a row that belongs to
			' another table is rejected.
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' Parameter order must match the thirteen columns, because ItemArray assigns by position.
		''' tm_status is a Short and tm_lockout a Byte, so wider values must be narrowed by the
		''' caller before the call.
		''' </summary>
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
		Public Overloads Function Addtime_masterRow(ByVal tm_tid As Integer, ByVal tm_eid As Integer, ByVal tm_status As Short, ByVal tm_wcid As String, ByVal tm_toid As Integer, ByVal tm_desc As String, ByVal tm_date As Date, ByVal tm_in As Date, ByVal tm_out As Date, ByVal tm_hours As Double, ByVal tm_note As String, ByVal tm_computerName As String, ByVal tm_lockout As Byte) As time_masterRow
			' DirectCast is enough here because NewRow always returns the row type this table
			' creates.
			Dim rowtime_masterRow As time_masterRow = DirectCast(Me.NewRow, time_masterRow)
			Dim columnValuesArray() As Object = New Object() {tm_tid, tm_eid, tm_status, tm_wcid, tm_toid, tm_desc, tm_date, tm_in, tm_out, tm_hours, tm_note, tm_computerName, tm_lockout}
			rowtime_masterRow.ItemArray = columnValuesArray
			' Constraint checks happen here; if they fail, the row is left detached and not
			' returned.
			Me.Rows.Add(rowtime_masterRow)
			Return rowtime_masterRow
		End Function

	End Class

End Class
