/*
 * Defines a strongly typed DataSet holding two tables, Terrain and Sky, each with a fixed set of
 * columns and a row class whose properties read and write those columns by type. The dataset
 * builds both tables when constructed, or rebuilds them from an XML schema and data when
 * deserialized or read from XML. After any such rebuild it calls InitVars, so its table fields and
 * each table's column fields point at the live objects. Rows are created through each table's
 * NewRowFromBuilder, so every row in a table is its typed row class, which the typed indexers,
 * events and casts depend on. Row change and delete notifications from DataTable are raised again
 * as typed events carrying the typed row and the action.
 */
namespace Smart.Terrain
{
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Data;
    using System.Diagnostics;
    using System.Globalization;
    using System.IO;
    using System.Runtime.CompilerServices;
    using System.Runtime.Serialization;
    using System.Xml;
    using System.Xml.Schema;

    /// <summary>
    /// The attributes mark the class for designers as code, allow binary serialization, and let the
    /// debugger step over its members.
    /// </summary>
    [DesignerCategory("code"), Serializable, DebuggerStepThrough, ToolboxItem(true)]
    public class LandScapeSetup : DataSet
    {
        /// <summary>
        /// Cached reference to the table named Terrain in Tables. InitVars refreshes it, and it
        /// becomes null if that table is removed from the collection.
        /// </summary>
        private TerrainDataTable tableTerrain;
        /// <summary>
        /// Cached reference to the table named Sky, kept in step with Tables by InitVars in the
        /// same way as tableTerrain.
        /// </summary>
        private SkyDataTable tableSky;

        /// <summary>
        /// Builds the default schema first, then subscribes to schema changes so the cached table
        /// fields follow removals from Tables or Relations.
        /// </summary>
        public LandScapeSetup()
        {
            this.InitClass();
            CollectionChangeEventHandler handler = new CollectionChangeEventHandler(this.SchemaChanged);
            // Subscribing after InitClass means the two Add calls made there never reach
            // SchemaChanged, which only acts on removals anyway.
            base.Tables.CollectionChanged += handler;
            base.Relations.CollectionChanged += handler;
        }

        /// <summary>
        /// Deserialization constructor. When the payload carries a schema string, the tables and
        /// dataset settings are rebuilt from it; otherwise the default schema from InitClass is
        /// used. In both cases GetSerializationData then loads the row data.
        /// </summary>
        protected LandScapeSetup(SerializationInfo info, StreamingContext context)
        {
            string schema = (string) info.GetValue("XmlSchema", typeof(string));
            // A null schema means no string was stored under XmlSchema, so the fixed layout from
            // InitClass is rebuilt instead.
            if (schema != null)
            {
                // The schema is parsed into a plain temporary DataSet first, so table names and
                // settings can be inspected before the typed tables are created.
                DataSet set = new DataSet();
                set.ReadXmlSchema(new XmlTextReader(new StringReader(schema)));
                // Only tables named Terrain and Sky get typed wrappers. Any other table in the
                // schema arrives as a plain DataTable through the Merge below, because
                // MissingSchemaAction.Add adds missing tables.
                if (set.Tables["Terrain"] != null)
                {
                    // The typed table constructor copies table-level settings only; its columns
                    // are added by the Merge below.
                    base.Tables.Add(new TerrainDataTable(set.Tables["Terrain"]));
                }
                if (set.Tables["Sky"] != null)
                {
                    base.Tables.Add(new SkyDataTable(set.Tables["Sky"]));
                }
                // Dataset-level settings are copied from the parsed schema, so the rebuilt dataset
                // matches what was serialized rather than the defaults of InitClass.
                base.DataSetName = set.DataSetName;
                base.Prefix = set.Prefix;
                base.Namespace = set.Namespace;
                base.Locale = set.Locale;
                base.CaseSensitive = set.CaseSensitive;
                base.EnforceConstraints = set.EnforceConstraints;
                // Merging with MissingSchemaAction.Add puts the columns and constraints from the
                // schema into the typed tables created above. With preserveChanges set to false,
                // incoming values replace existing ones.
                base.Merge(set, false, MissingSchemaAction.Add);
                // InitVars must follow the Merge, because only then do the columns exist for the
                // typed tables to bind their column fields to.
                this.InitVars();
            }
            else
            {
                this.InitClass();
            }
            // Loads the serialized row data into whichever tables were set up by either branch
            // above.
            this.GetSerializationData(info, context);
            // Subscribed last so the table additions made while rebuilding do not reach
            // SchemaChanged.
            CollectionChangeEventHandler handler = new CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += handler;
            base.Relations.CollectionChanged += handler;
        }

        /// <summary>
        /// Typed access to the Terrain table. It is hidden from property browsers, and designer
        /// serialization persists its contents rather than the reference.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Browsable(false)]
        public TerrainDataTable Terrain
        {
            get
            {
                return this.tableTerrain;
            }
        }

        /// <summary>
        /// Typed access to the Sky table, exposed the same way as Terrain. It can be null after the
        /// table is removed or when read XML lacked it.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public SkyDataTable Sky
        {
            get
            {
                return this.tableSky;
            }
        }

        /// <summary>
        /// The base Clone copies the schema into a new instance of this type. InitVars then binds
        /// the clone's cached fields to the tables that actually sit in its own Tables collection.
        /// </summary>
        public override DataSet Clone()
        {
            LandScapeSetup setup = (LandScapeSetup) base.Clone();
            setup.InitVars();
            return setup;
        }

        /// <summary>
        /// Returning false keeps Tables and Relations out of designer serialization, since the
        /// typed schema is recreated by InitClass instead.
        /// </summary>
        protected override bool ShouldSerializeTables()
        {
            return false;
        }

        protected override bool ShouldSerializeRelations()
        {
            return false;
        }

        /// <summary>
        /// Rebuilds the dataset from XML read through the XML serialization path. Reset clears the
        /// existing tables and settings first, so tables, columns and rows all come from the
        /// reader. The remaining steps mirror the schema branch of the deserialization constructor.
        /// </summary>
        protected override void ReadXmlSerializable(XmlReader reader)
        {
            this.Reset();
            DataSet set = new DataSet();
            // ReadXml on a plain DataSet reads the schema and the rows in one pass. The data
            // therefore lands in set and reaches this dataset only through the Merge below.
            set.ReadXml(reader);
            if (set.Tables["Terrain"] != null)
            {
                base.Tables.Add(new TerrainDataTable(set.Tables["Terrain"]));
            }
            if (set.Tables["Sky"] != null)
            {
                base.Tables.Add(new SkyDataTable(set.Tables["Sky"]));
            }
            base.DataSetName = set.DataSetName;
            base.Prefix = set.Prefix;
            base.Namespace = set.Namespace;
            base.Locale = set.Locale;
            base.CaseSensitive = set.CaseSensitive;
            base.EnforceConstraints = set.EnforceConstraints;
            base.Merge(set, false, MissingSchemaAction.Add);
            // Rebinds the cached fields. If the XML lacked a Terrain or Sky table, the matching
            // field ends up null.
            this.InitVars();
        }

        /// <summary>
        /// Produces the schema for XML serialization by writing this dataset's schema to memory and
        /// parsing it back into an XmlSchema object.
        /// </summary>
        protected override XmlSchema GetSchemaSerializable()
        {
            MemoryStream stream = new MemoryStream();
            base.WriteXmlSchema(new XmlTextWriter(stream, null));
            // Rewinds the stream; without this the reader would start at the end of the written
            // schema and find nothing to read.
            stream.Position = 0L;
            return XmlSchema.Read(new XmlTextReader(stream), null);
        }

        /// <summary>
        /// Rebinds the cached table fields by name and asks each table to rebind its own column
        /// fields. It runs after any step that may replace tables, such as Clone, Merge or a
        /// removal. A missing table leaves its field null, and its InitVars is skipped.
        /// </summary>
        internal void InitVars()
        {
            this.tableTerrain = (TerrainDataTable) base.Tables["Terrain"];
            if (this.tableTerrain != null)
            {
                this.tableTerrain.InitVars();
            }
            this.tableSky = (SkyDataTable) base.Tables["Sky"];
            if (this.tableSky != null)
            {
                this.tableSky.InitVars();
            }
        }

        /// <summary>
        /// Builds the default schema: dataset name, namespace and culture, then the two typed
        /// tables. Each table creates its own columns in its constructor.
        /// </summary>
        private void InitClass()
        {
            base.DataSetName = "LandScapeSetup";
            base.Prefix = "";
            base.Namespace = "http://tempuri.org/LandScapeSetup.xsd";
            // A fixed culture makes string comparison and sorting in the tables independent of the
            // machine's current culture.
            base.Locale = new CultureInfo("en-US");
            // String comparisons in the tables ignore case unless a table sets its own
            // CaseSensitive.
            base.CaseSensitive = false;
            // With constraints enforced, a row that leaves one of Terrain's required columns as
            // DBNull is rejected when added.
            base.EnforceConstraints = true;
            this.tableTerrain = new TerrainDataTable();
            base.Tables.Add(this.tableTerrain);
            this.tableSky = new SkyDataTable();
            base.Tables.Add(this.tableSky);
        }

        /// <summary>
        /// Designer hook matched by name to the Terrain property; returning false keeps its
        /// contents out of designer serialization.
        /// </summary>
        private bool ShouldSerializeTerrain()
        {
            return false;
        }

        /// <summary>
        /// Same designer hook for the Sky property.
        /// </summary>
        private bool ShouldSerializeSky()
        {
            return false;
        }

        /// <summary>
        /// Handles changes to Tables and Relations, but acts only on removals. InitVars then
        /// rebinds the cached fields, so removing the Sky table, for example, sets tableSky to null
        /// instead of leaving it pointing at a detached table.
        /// </summary>
        private void SchemaChanged(object sender, CollectionChangeEventArgs e)
        {
            if (e.Action == CollectionChangeAction.Remove)
            {
                this.InitVars();
            }
        }

        /// <summary>
        /// Typed table for Sky rows. It has eight columns, a typed indexer and enumerator, and
        /// typed change events that wrap those of DataTable.
        /// </summary>
        [DebuggerStepThrough]
        public class SkyDataTable : DataTable, IEnumerable
        {
            /// <summary>
            /// Column fields are set by InitClass for a new table, or by InitVars after columns
            /// arrive through Merge or Clone. Row properties reach the columns only through these
            /// fields.
            /// </summary>
            private DataColumn columnDistance;
            private DataColumn columnTop;
            private DataColumn columnLeft;
            private DataColumn columnFront;
            private DataColumn columnRight;
            private DataColumn columnBack;
            private DataColumn columnBottom;
            private DataColumn columnName;
            /// <summary>
            /// Backing delegates for the four typed events. Each stays null until a handler is
            /// added, which the On methods check before raising.
            /// </summary>
            private SkyRowChangeEventHandler SkyRowChangedEvent;
            private SkyRowChangeEventHandler SkyRowChangingEvent;
            private SkyRowChangeEventHandler SkyRowDeletedEvent;
            private SkyRowChangeEventHandler SkyRowDeletingEvent;

            /// <summary>
            /// Creates the table named Sky with its fixed columns.
            /// </summary>
            internal SkyDataTable() : base("Sky")
            {
                this.InitClass();
            }

            /// <summary>
            /// Used when rebuilding from a schema. It takes the name and table-level settings of
            /// the parsed table but creates no columns; the later Merge supplies them.
            /// </summary>
            internal SkyDataTable(DataTable table) : base(table.TableName)
            {
                // Case sensitivity, locale and namespace are copied only when the source table
                // overrides its dataset's value. Otherwise the table keeps inheriting these from
                // the dataset it joins.
                if (table.CaseSensitive != table.DataSet.CaseSensitive)
                {
                    base.CaseSensitive = table.CaseSensitive;
                }
                // Locales are compared by their ToString text, the culture name, so en-US on both
                // sides counts as equal.
                if (table.Locale.ToString() != table.DataSet.Locale.ToString())
                {
                    base.Locale = table.Locale;
                }
                if (table.Namespace != table.DataSet.Namespace)
                {
                    base.Namespace = table.Namespace;
                }
                base.Prefix = table.Prefix;
                base.MinimumCapacity = table.MinimumCapacity;
                base.DisplayExpression = table.DisplayExpression;
            }

            /// <summary>
            /// Adds a row created by NewSkyRow. Rows.Add rejects a row that belongs to another
            /// table or is already in this one.
            /// </summary>
            public void AddSkyRow(SkyRow row)
            {
                base.Rows.Add(row);
            }

            /// <summary>
            /// Creates, fills and adds a row in one call, and returns it.
            /// </summary>
            public SkyRow AddSkyRow(float Distance, string Top, string Left, string Front, string Right, string Back, string Bottom, string Name)
            {
                SkyRow row = (SkyRow) this.NewRow();
                // Values are assigned by position, so their order must match the column order from
                // InitClass. For example, AddSkyRow(500f, "t", "l", "f", "r", "b", "d", "n") puts
                // 500 in Distance and "n" in Name.
                row.ItemArray = new object[] { Distance, Top, Left, Front, Right, Back, Bottom, Name };
                base.Rows.Add(row);
                return row;
            }

            /// <summary>
            /// DataTable.Clone builds the copy through CreateInstance, so the result is a
            /// SkyDataTable. InitVars then binds its column fields to the copy's own columns.
            /// </summary>
            public override DataTable Clone()
            {
                LandScapeSetup.SkyDataTable table = (LandScapeSetup.SkyDataTable) base.Clone();
                table.InitVars();
                return table;
            }

            /// <summary>
            /// Lets DataTable create new instances of this type, for example when cloning, instead
            /// of a plain DataTable.
            /// </summary>
            protected override DataTable CreateInstance()
            {
                return new SkyDataTable();
            }

            /// <summary>
            /// Enumerates the underlying rows. Items are typed as object but are SkyRow at runtime.
            /// </summary>
            public IEnumerator GetEnumerator()
            {
                return base.Rows.GetEnumerator();
            }

            /// <summary>
            /// Defines the columns in the order that AddSkyRow and ItemArray rely on. No Sky column
            /// sets AllowDBNull to false, so every one accepts DBNull, which is why each SkyRow
            /// getter guards against it.
            /// </summary>
            private void InitClass()
            {
                // Distance is stored as float and the rest as strings. Element mapping writes each
                // column as a child element in XML.
                this.columnDistance = new DataColumn("Distance", typeof(float), null, MappingType.Element);
                base.Columns.Add(this.columnDistance);
                this.columnTop = new DataColumn("Top", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnTop);
                this.columnLeft = new DataColumn("Left", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnLeft);
                this.columnFront = new DataColumn("Front", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnFront);
                this.columnRight = new DataColumn("Right", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnRight);
                this.columnBack = new DataColumn("Back", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnBack);
                this.columnBottom = new DataColumn("Bottom", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnBottom);
                this.columnName = new DataColumn("Name", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnName);
            }

            /// <summary>
            /// The cast holds because NewRow builds rows through NewRowFromBuilder below. The
            /// returned row is detached until it is added.
            /// </summary>
            public SkyRow NewSkyRow()
            {
                return (SkyRow) this.NewRow();
            }

            /// <summary>
            /// The base call runs first, so DataTable's own RowChanged subscribers are notified
            /// before the typed SkyRowChanged handlers.
            /// </summary>
            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                base.OnRowChanged(e);
                if (this.SkyRowChangedEvent != null)
                {
                    // The cast to SkyRow holds for any row of this table, since all of them are
                    // created by NewRowFromBuilder.
                    this.SkyRowChangedEvent(this, new SkyRowChangeEvent((SkyRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Same relay pattern as OnRowChanged, for the notification raised before a change is
            /// applied.
            /// </summary>
            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                base.OnRowChanging(e);
                if (this.SkyRowChangingEvent != null)
                {
                    this.SkyRowChangingEvent(this, new SkyRowChangeEvent((SkyRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Typed relay of the notification raised after a row is deleted.
            /// </summary>
            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (this.SkyRowDeletedEvent != null)
                {
                    this.SkyRowDeletedEvent(this, new SkyRowChangeEvent((SkyRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Typed relay of the notification raised before a row is deleted.
            /// </summary>
            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (this.SkyRowDeletingEvent != null)
                {
                    this.SkyRowDeletingEvent(this, new SkyRowChangeEvent((SkyRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Reports SkyRow to DataTable as the row type of this table.
            /// </summary>
            protected override Type GetRowType()
            {
                return typeof(LandScapeSetup.SkyRow);
            }

            /// <summary>
            /// Factory called by NewRow, which is what makes every row of this table a SkyRow.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new SkyRow(builder);
            }

            /// <summary>
            /// Removes the row from the collection. Unlike Delete, this does not leave a Deleted
            /// row waiting to be accepted.
            /// </summary>
            public void RemoveSkyRow(SkyRow row)
            {
                base.Rows.Remove(row);
            }

            /// <summary>
            /// Rebinds each column field by name. A column absent from the table leaves its field
            /// null.
            /// </summary>
            internal void InitVars()
            {
                this.columnDistance = base.Columns["Distance"];
                this.columnTop = base.Columns["Top"];
                this.columnLeft = base.Columns["Left"];
                this.columnFront = base.Columns["Front"];
                this.columnRight = base.Columns["Right"];
                this.columnBack = base.Columns["Back"];
                this.columnBottom = base.Columns["Bottom"];
                this.columnName = base.Columns["Name"];
            }

            /// <summary>
            /// Number of rows in the collection, which includes rows marked Deleted that have not
            /// yet been accepted.
            /// </summary>
            [Browsable(false)]
            public int Count
            {
                get
                {
                    return base.Rows.Count;
                }
            }

            /// <summary>
            /// Typed access by position. An index outside 0 to Count - 1 throws from the underlying
            /// collection.
            /// </summary>
            public SkyRow this[int index]
            {
                get
                {
                    return (SkyRow) base.Rows[index];
                }
            }

            /// <summary>
            /// Internal column accessors that SkyRow uses to read and write cells by column object
            /// rather than by name.
            /// </summary>
            internal DataColumn BackColumn
            {
                get
                {
                    return this.columnBack;
                }
            }

            internal DataColumn BottomColumn
            {
                get
                {
                    return this.columnBottom;
                }
            }

            internal DataColumn DistanceColumn
            {
                get
                {
                    return this.columnDistance;
                }
            }

            internal DataColumn FrontColumn
            {
                get
                {
                    return this.columnFront;
                }
            }

            internal DataColumn LeftColumn
            {
                get
                {
                    return this.columnLeft;
                }
            }

            internal DataColumn NameColumn
            {
                get
                {
                    return this.columnName;
                }
            }

            internal DataColumn RightColumn
            {
                get
                {
                    return this.columnRight;
                }
            }

            internal DataColumn TopColumn
            {
                get
                {
                    return this.columnTop;
                }
            }

            /// <summary>
            /// Typed event accessors. Synchronized locks the table instance, so concurrent add and
            /// remove calls do not lose handlers while delegates are combined.
            /// </summary>
            public event SkyRowChangeEventHandler SkyRowChanged
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.SkyRowChangedEvent = (SkyRowChangeEventHandler) Delegate.Combine(this.SkyRowChangedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.SkyRowChangedEvent = (SkyRowChangeEventHandler) Delegate.Remove(this.SkyRowChangedEvent, value);
                }
            }

            public event SkyRowChangeEventHandler SkyRowChanging
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.SkyRowChangingEvent = (SkyRowChangeEventHandler) Delegate.Combine(this.SkyRowChangingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.SkyRowChangingEvent = (SkyRowChangeEventHandler) Delegate.Remove(this.SkyRowChangingEvent, value);
                }
            }

            public event SkyRowChangeEventHandler SkyRowDeleted
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.SkyRowDeletedEvent = (SkyRowChangeEventHandler) Delegate.Combine(this.SkyRowDeletedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.SkyRowDeletedEvent = (SkyRowChangeEventHandler) Delegate.Remove(this.SkyRowDeletedEvent, value);
                }
            }

            public event SkyRowChangeEventHandler SkyRowDeleting
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.SkyRowDeletingEvent = (SkyRowChangeEventHandler) Delegate.Combine(this.SkyRowDeletingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.SkyRowDeletingEvent = (SkyRowChangeEventHandler) Delegate.Remove(this.SkyRowDeletingEvent, value);
                }
            }
        }

        /// <summary>
        /// Typed row for Sky. Every column may hold DBNull, so each column has an IsXNull test and
        /// a SetXNull method beside its typed property.
        /// </summary>
        [DebuggerStepThrough]
        public class SkyRow : DataRow
        {
            /// <summary>
            /// Owning table, cached at construction so the accessors can reach its column fields.
            /// </summary>
            private LandScapeSetup.SkyDataTable tableSky;

            /// <summary>
            /// Called through NewRowFromBuilder, where base.Table is already the SkyDataTable
            /// building the row.
            /// </summary>
            internal SkyRow(DataRowBuilder rb) : base(rb)
            {
                this.tableSky = (LandScapeSetup.SkyDataTable) base.Table;
            }

            /// <summary>
            /// True when Back holds DBNull. Checking this first avoids the StrongTypingException
            /// that the Back getter throws on DBNull.
            /// </summary>
            public bool IsBackNull()
            {
                return base.IsNull(this.tableSky.BackColumn);
            }

            public bool IsBottomNull()
            {
                return base.IsNull(this.tableSky.BottomColumn);
            }

            public bool IsDistanceNull()
            {
                // True when Distance holds DBNull, which is also the state of a new row whose
                // Distance was never assigned.
                return base.IsNull(this.tableSky.DistanceColumn);
            }

            public bool IsFrontNull()
            {
                return base.IsNull(this.tableSky.FrontColumn);
            }

            public bool IsLeftNull()
            {
                return base.IsNull(this.tableSky.LeftColumn);
            }

            public bool IsNameNull()
            {
                return base.IsNull(this.tableSky.NameColumn);
            }

            public bool IsRightNull()
            {
                return base.IsNull(this.tableSky.RightColumn);
            }

            public bool IsTopNull()
            {
                return base.IsNull(this.tableSky.TopColumn);
            }

            /// <summary>
            /// Stores DBNull in the column, marking the value as absent rather than empty.
            /// </summary>
            public void SetBackNull()
            {
                base[this.tableSky.BackColumn] = Convert.DBNull;
            }

            public void SetBottomNull()
            {
                base[this.tableSky.BottomColumn] = Convert.DBNull;
            }

            public void SetDistanceNull()
            {
                base[this.tableSky.DistanceColumn] = Convert.DBNull;
            }

            public void SetFrontNull()
            {
                base[this.tableSky.FrontColumn] = Convert.DBNull;
            }

            public void SetLeftNull()
            {
                base[this.tableSky.LeftColumn] = Convert.DBNull;
            }

            public void SetNameNull()
            {
                base[this.tableSky.NameColumn] = Convert.DBNull;
            }

            public void SetRightNull()
            {
                base[this.tableSky.RightColumn] = Convert.DBNull;
            }

            public void SetTopNull()
            {
                base[this.tableSky.TopColumn] = Convert.DBNull;
            }

            /// <summary>
            /// Reading a DBNull cell makes the cast to string throw InvalidCastException. That
            /// exception is rethrown as StrongTypingException, with the cast failure kept as the
            /// inner exception.
            /// </summary>
            public string Back
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.BackColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.BackColumn] = value;
                }
            }

            public string Bottom
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.BottomColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.BottomColumn] = value;
                }
            }

            /// <summary>
            /// Same DBNull guard as the string properties, since unboxing DBNull to float fails
            /// too, for example on a fresh row whose Distance was never set.
            /// </summary>
            public float Distance
            {
                get
                {
                    float num;
                    try
                    {
                        num = (float) base[this.tableSky.DistanceColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return num;
                }
                set
                {
                    base[this.tableSky.DistanceColumn] = value;
                }
            }

            public string Front
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.FrontColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.FrontColumn] = value;
                }
            }

            public string Left
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.LeftColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.LeftColumn] = value;
                }
            }

            public string Name
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.NameColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.NameColumn] = value;
                }
            }

            public string Right
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.RightColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.RightColumn] = value;
                }
            }

            /// <summary>
            /// The last of the eight guarded properties. As with the others, check IsTopNull first
            /// when the value may be absent.
            /// </summary>
            public string Top
            {
                get
                {
                    string str;
                    try
                    {
                        str = (string) base[this.tableSky.TopColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return str;
                }
                set
                {
                    base[this.tableSky.TopColumn] = value;
                }
            }
        }

        /// <summary>
        /// Event data for the typed Sky events: the affected row and the DataRowAction that
        /// DataTable reported, such as Add, Change or Delete.
        /// </summary>
        [DebuggerStepThrough]
        public class SkyRowChangeEvent : EventArgs
        {
            private LandScapeSetup.SkyRow eventRow;
            private DataRowAction eventAction;

            /// <summary>
            /// Stores the row and action as passed, without checking either.
            /// </summary>
            public SkyRowChangeEvent(LandScapeSetup.SkyRow row, DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            public DataRowAction Action
            {
                get
                {
                    return this.eventAction;
                }
            }

            public LandScapeSetup.SkyRow Row
            {
                get
                {
                    return this.eventRow;
                }
            }
        }

        /// <summary>
        /// Typed table for Terrain rows, built the same way as the Sky table, but most of its
        /// columns reject DBNull.
        /// </summary>
        [DebuggerStepThrough]
        public class TerrainDataTable : DataTable, IEnumerable
        {
            private DataColumn columnHeightMap;
            private DataColumn columnWorldTexture;
            private DataColumn columnDetailTexture;
            private DataColumn columnScaleX;
            private DataColumn columnScaleY;
            private DataColumn columnScaleZ;
            private DataColumn columnDetailTimes;
            private DataColumn columnTileSize;
            /// <summary>
            /// Backing delegates for the four typed Terrain events, each null until a handler is
            /// added.
            /// </summary>
            private TerrainRowChangeEventHandler TerrainRowChangedEvent;
            private TerrainRowChangeEventHandler TerrainRowChangingEvent;
            private TerrainRowChangeEventHandler TerrainRowDeletedEvent;
            private TerrainRowChangeEventHandler TerrainRowDeletingEvent;

            /// <summary>
            /// Creates the table named Terrain with its fixed columns and null rules.
            /// </summary>
            internal TerrainDataTable() : base("Terrain")
            {
                this.InitClass();
            }

            /// <summary>
            /// Rebuild constructor, like SkyDataTable's: it copies table settings only where they
            /// differ from the dataset's, and leaves the columns to the later Merge.
            /// </summary>
            internal TerrainDataTable(DataTable table) : base(table.TableName)
            {
                if (table.CaseSensitive != table.DataSet.CaseSensitive)
                {
                    base.CaseSensitive = table.CaseSensitive;
                }
                if (table.Locale.ToString() != table.DataSet.Locale.ToString())
                {
                    base.Locale = table.Locale;
                }
                if (table.Namespace != table.DataSet.Namespace)
                {
                    base.Namespace = table.Namespace;
                }
                base.Prefix = table.Prefix;
                base.MinimumCapacity = table.MinimumCapacity;
                base.DisplayExpression = table.DisplayExpression;
            }

            public void AddTerrainRow(TerrainRow row)
            {
                base.Rows.Add(row);
            }

            /// <summary>
            /// Values go by position in column order. For example, AddTerrainRow("h", "w", "d", 1f,
            /// 2f, 3f, 4, 256) sets ScaleY to 2 and TileSize to 256.
            /// </summary>
            public TerrainRow AddTerrainRow(string HeightMap, string WorldTexture, string DetailTexture, float ScaleX, float ScaleY, float ScaleZ, int DetailTimes, int TileSize)
            {
                TerrainRow row = (TerrainRow) this.NewRow();
                row.ItemArray = new object[] { HeightMap, WorldTexture, DetailTexture, ScaleX, ScaleY, ScaleZ, DetailTimes, TileSize };
                base.Rows.Add(row);
                return row;
            }

            /// <summary>
            /// Clone goes through CreateInstance, then InitVars binds the copy's column fields to
            /// its own columns.
            /// </summary>
            public override DataTable Clone()
            {
                LandScapeSetup.TerrainDataTable table = (LandScapeSetup.TerrainDataTable) base.Clone();
                table.InitVars();
                return table;
            }

            protected override DataTable CreateInstance()
            {
                return new TerrainDataTable();
            }

            public IEnumerator GetEnumerator()
            {
                return base.Rows.GetEnumerator();
            }

            /// <summary>
            /// Defines the columns in the order that AddTerrainRow relies on. Seven of the eight
            /// disallow DBNull. TileSize stays nullable, which is why only it has IsTileSizeNull,
            /// SetTileSizeNull and a guarded getter in TerrainRow.
            /// </summary>
            private void InitClass()
            {
                this.columnHeightMap = new DataColumn("HeightMap", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnHeightMap);
                this.columnWorldTexture = new DataColumn("WorldTexture", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnWorldTexture);
                this.columnDetailTexture = new DataColumn("DetailTexture", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnDetailTexture);
                this.columnScaleX = new DataColumn("ScaleX", typeof(float), null, MappingType.Element);
                base.Columns.Add(this.columnScaleX);
                this.columnScaleY = new DataColumn("ScaleY", typeof(float), null, MappingType.Element);
                base.Columns.Add(this.columnScaleY);
                this.columnScaleZ = new DataColumn("ScaleZ", typeof(float), null, MappingType.Element);
                base.Columns.Add(this.columnScaleZ);
                this.columnDetailTimes = new DataColumn("DetailTimes", typeof(int), null, MappingType.Element);
                base.Columns.Add(this.columnDetailTimes);
                this.columnTileSize = new DataColumn("TileSize", typeof(int), null, MappingType.Element);
                base.Columns.Add(this.columnTileSize);
                // With EnforceConstraints on, adding a row that leaves any of these seven columns
                // as DBNull throws NoNullAllowedException.
                this.columnHeightMap.AllowDBNull = false;
                this.columnWorldTexture.AllowDBNull = false;
                this.columnDetailTexture.AllowDBNull = false;
                this.columnScaleX.AllowDBNull = false;
                this.columnScaleY.AllowDBNull = false;
                this.columnScaleZ.AllowDBNull = false;
                this.columnDetailTimes.AllowDBNull = false;
            }

            /// <summary>
            /// The cast holds because NewRowFromBuilder creates TerrainRow instances. The new row
            /// is detached and its required columns are still empty.
            /// </summary>
            public TerrainRow NewTerrainRow()
            {
                return (TerrainRow) this.NewRow();
            }

            /// <summary>
            /// Base handlers run first, then the typed TerrainRowChanged handlers, if any.
            /// </summary>
            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                base.OnRowChanged(e);
                if (this.TerrainRowChangedEvent != null)
                {
                    this.TerrainRowChangedEvent(this, new TerrainRowChangeEvent((TerrainRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Typed relay of the notification raised before a row change is applied.
            /// </summary>
            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                base.OnRowChanging(e);
                if (this.TerrainRowChangingEvent != null)
                {
                    this.TerrainRowChangingEvent(this, new TerrainRowChangeEvent((TerrainRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Typed relay of the notification raised after a row is deleted.
            /// </summary>
            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (this.TerrainRowDeletedEvent != null)
                {
                    this.TerrainRowDeletedEvent(this, new TerrainRowChangeEvent((TerrainRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Typed relay of the notification raised before a row is deleted.
            /// </summary>
            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (this.TerrainRowDeletingEvent != null)
                {
                    this.TerrainRowDeletingEvent(this, new TerrainRowChangeEvent((TerrainRow) e.Row, e.Action));
                }
            }

            protected override Type GetRowType()
            {
                return typeof(LandScapeSetup.TerrainRow);
            }

            /// <summary>
            /// Factory called by NewRow, so every row in this table is a TerrainRow and the casts
            /// in the relays hold.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new TerrainRow(builder);
            }

            /// <summary>
            /// Removes the row outright rather than marking it Deleted.
            /// </summary>
            public void RemoveTerrainRow(TerrainRow row)
            {
                base.Rows.Remove(row);
            }

            /// <summary>
            /// Rebinds the column fields by name after Clone or Merge has supplied the columns.
            /// </summary>
            internal void InitVars()
            {
                this.columnHeightMap = base.Columns["HeightMap"];
                this.columnWorldTexture = base.Columns["WorldTexture"];
                this.columnDetailTexture = base.Columns["DetailTexture"];
                this.columnScaleX = base.Columns["ScaleX"];
                this.columnScaleY = base.Columns["ScaleY"];
                this.columnScaleZ = base.Columns["ScaleZ"];
                this.columnDetailTimes = base.Columns["DetailTimes"];
                this.columnTileSize = base.Columns["TileSize"];
            }

            /// <summary>
            /// Row count, which includes rows marked Deleted but not yet accepted.
            /// </summary>
            [Browsable(false)]
            public int Count
            {
                get
                {
                    return base.Rows.Count;
                }
            }

            /// <summary>
            /// Typed access by position; an out-of-range index throws from the underlying
            /// collection.
            /// </summary>
            public TerrainRow this[int index]
            {
                get
                {
                    return (TerrainRow) base.Rows[index];
                }
            }

            /// <summary>
            /// Internal column accessors that TerrainRow uses for its typed reads and writes.
            /// </summary>
            internal DataColumn DetailTextureColumn
            {
                get
                {
                    return this.columnDetailTexture;
                }
            }

            internal DataColumn DetailTimesColumn
            {
                get
                {
                    return this.columnDetailTimes;
                }
            }

            internal DataColumn HeightMapColumn
            {
                get
                {
                    return this.columnHeightMap;
                }
            }

            internal DataColumn ScaleXColumn
            {
                get
                {
                    return this.columnScaleX;
                }
            }

            internal DataColumn ScaleYColumn
            {
                get
                {
                    return this.columnScaleY;
                }
            }

            internal DataColumn ScaleZColumn
            {
                get
                {
                    return this.columnScaleZ;
                }
            }

            internal DataColumn TileSizeColumn
            {
                get
                {
                    return this.columnTileSize;
                }
            }

            internal DataColumn WorldTextureColumn
            {
                get
                {
                    return this.columnWorldTexture;
                }
            }

            /// <summary>
            /// Typed event accessors, synchronized on the table instance like those of
            /// SkyDataTable.
            /// </summary>
            public event TerrainRowChangeEventHandler TerrainRowChanged
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.TerrainRowChangedEvent = (TerrainRowChangeEventHandler) Delegate.Combine(this.TerrainRowChangedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.TerrainRowChangedEvent = (TerrainRowChangeEventHandler) Delegate.Remove(this.TerrainRowChangedEvent, value);
                }
            }

            public event TerrainRowChangeEventHandler TerrainRowChanging
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.TerrainRowChangingEvent = (TerrainRowChangeEventHandler) Delegate.Combine(this.TerrainRowChangingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.TerrainRowChangingEvent = (TerrainRowChangeEventHandler) Delegate.Remove(this.TerrainRowChangingEvent, value);
                }
            }

            public event TerrainRowChangeEventHandler TerrainRowDeleted
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.TerrainRowDeletedEvent = (TerrainRowChangeEventHandler) Delegate.Combine(this.TerrainRowDeletedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.TerrainRowDeletedEvent = (TerrainRowChangeEventHandler) Delegate.Remove(this.TerrainRowDeletedEvent, value);
                }
            }

            public event TerrainRowChangeEventHandler TerrainRowDeleting
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.TerrainRowDeletingEvent = (TerrainRowChangeEventHandler) Delegate.Combine(this.TerrainRowDeletingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.TerrainRowDeletingEvent = (TerrainRowChangeEventHandler) Delegate.Remove(this.TerrainRowDeletingEvent, value);
                }
            }
        }

        /// <summary>
        /// Typed row for Terrain. Only TileSize may be DBNull, so it alone has a null test and a
        /// null setter.
        /// </summary>
        [DebuggerStepThrough]
        public class TerrainRow : DataRow
        {
            /// <summary>
            /// Owning table, cached at construction for column lookups.
            /// </summary>
            private LandScapeSetup.TerrainDataTable tableTerrain;

            internal TerrainRow(DataRowBuilder rb) : base(rb)
            {
                this.tableTerrain = (LandScapeSetup.TerrainDataTable) base.Table;
            }

            /// <summary>
            /// True when TileSize holds DBNull. Check this before reading TileSize.
            /// </summary>
            public bool IsTileSizeNull()
            {
                return base.IsNull(this.tableTerrain.TileSizeColumn);
            }

            public void SetTileSizeNull()
            {
                base[this.tableTerrain.TileSizeColumn] = Convert.DBNull;
            }

            /// <summary>
            /// A plain cast with no DBNull guard, because the column disallows DBNull once the row
            /// is in the table. On a new row that was never filled, the cast throws
            /// InvalidCastException directly.
            /// </summary>
            public string DetailTexture
            {
                get
                {
                    return (string) base[this.tableTerrain.DetailTextureColumn];
                }
                set
                {
                    base[this.tableTerrain.DetailTextureColumn] = value;
                }
            }

            /// <summary>
            /// Unboxes the stored value as int, the type given to this column in InitClass.
            /// </summary>
            public int DetailTimes
            {
                get
                {
                    return (int) base[this.tableTerrain.DetailTimesColumn];
                }
                set
                {
                    base[this.tableTerrain.DetailTimesColumn] = value;
                }
            }

            public string HeightMap
            {
                get
                {
                    return (string) base[this.tableTerrain.HeightMapColumn];
                }
                set
                {
                    base[this.tableTerrain.HeightMapColumn] = value;
                }
            }

            /// <summary>
            /// Unboxes the stored float. ScaleY and ScaleZ below work the same way, with no DBNull
            /// guard.
            /// </summary>
            public float ScaleX
            {
                get
                {
                    return (float) base[this.tableTerrain.ScaleXColumn];
                }
                set
                {
                    base[this.tableTerrain.ScaleXColumn] = value;
                }
            }

            public float ScaleY
            {
                get
                {
                    return (float) base[this.tableTerrain.ScaleYColumn];
                }
                set
                {
                    base[this.tableTerrain.ScaleYColumn] = value;
                }
            }

            public float ScaleZ
            {
                get
                {
                    return (float) base[this.tableTerrain.ScaleZColumn];
                }
                set
                {
                    base[this.tableTerrain.ScaleZColumn] = value;
                }
            }

            /// <summary>
            /// The only guarded getter in this row: a DBNull TileSize throws StrongTypingException,
            /// so check IsTileSizeNull first.
            /// </summary>
            public int TileSize
            {
                get
                {
                    int num;
                    try
                    {
                        num = (int) base[this.tableTerrain.TileSizeColumn];
                    }
                    catch (InvalidCastException exception)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", exception);
                    }
                    return num;
                }
                set
                {
                    base[this.tableTerrain.TileSizeColumn] = value;
                }
            }

            public string WorldTexture
            {
                get
                {
                    return (string) base[this.tableTerrain.WorldTextureColumn];
                }
                set
                {
                    base[this.tableTerrain.WorldTextureColumn] = value;
                }
            }
        }

        /// <summary>
        /// Event data for the typed Terrain events, carrying the affected row and the action that
        /// DataTable reported.
        /// </summary>
        [DebuggerStepThrough]
        public class TerrainRowChangeEvent : EventArgs
        {
            private LandScapeSetup.TerrainRow eventRow;
            private DataRowAction eventAction;

            public TerrainRowChangeEvent(LandScapeSetup.TerrainRow row, DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            public DataRowAction Action
            {
                get
                {
                    return this.eventAction;
                }
            }

            public LandScapeSetup.TerrainRow Row
            {
                get
                {
                    return this.eventRow;
                }
            }
        }

        /// <summary>
        /// Handler signature for the four typed Sky events; the sender is the SkyDataTable raising
        /// them.
        /// </summary>
        public delegate void SkyRowChangeEventHandler(object sender, LandScapeSetup.SkyRowChangeEvent e);

        /// <summary>
        /// Handler signature for the four typed Terrain events; the sender is the TerrainDataTable
        /// raising them.
        /// </summary>
        public delegate void TerrainRowChangeEventHandler(object sender, LandScapeSetup.TerrainRowChangeEvent e);
    }
}
