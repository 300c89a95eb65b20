/*
 * Builds and configures a tree-list editor control. The constructor creates the painter, view
 * info, handler, printer, scroll bars, node and column collections, data layer, selection and
 * option objects, and subscribes to their change events. It then sets control styles and restores
 * default view styles inside a BeginUpdate/EndUpdate pair. Dispose removes those subscriptions and
 * releases the owned helpers. Data-binding properties send changes to data-refresh routines, while
 * appearance properties clamp their values and call LayoutChanged. The obsolete flag-based option
 * properties forward to the Options objects only while the control is loading.
 */
namespace DevExpress.XtraTreeList {
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;


    using DevExpress.XtraTreeList.Columns;
    using DevExpress.XtraTreeList.Drawing;
    using DevExpress.XtraTreeList.Events;
    using DevExpress.XtraTreeList.Scrolling;
    using DevExpress.XtraTreeList.Nodes;
    using DevExpress.XtraTreeList.Nodes.Operations;
    using DevExpress.XtraTreeList.ViewInfo;
    using DevExpress.XtraTreeList.Printing;
    using DevExpress.Utils;
    using DevExpress.Utils.Drawing;
    using DevExpress.XtraEditors.Controls;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraPrinting;
    using DevExpress.LookAndFeel;
    using DevExpress.Utils.About;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Container;
    using DevExpress.Utils.Menu;
    using DevExpress.XtraTreeList.Painter;
    using DevExpress.Utils.Paint;
    using DevExpress.Utils.Serializing;
    using DevExpress.Utils.Blending;
    using System.Collections.Generic;

    public partial class TreeList : EditorContainer, IPrintable, IBasePrintable, IXtraSerializable, INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel {
        private int focusedNodeChangedCounter = 0;
        /// <summary>
        /// Helpers are created in a fixed order. The look-and-feel objects exist before
        /// UpdateElementsLookAndFeel runs and before the scroll bars take ElementsLookAndFeel as
        /// their parent. optionsBehavior exists before AllowDrop reads it. viewStyles exists before
        /// SetUpViewStyles fills it.
        /// </summary>
        public TreeList() {
            // LicenseManager.Validate throws a LicenseException when no valid license can be
            // granted, so construction stops here in that case.
            LicenseManager.Validate(GetType(), 0);
            appearance = new TreeListAppearanceCollection(this);
            appearance.Changed += new EventHandler(OnAppearanceChanged);
            this.lookAndFeel = new DevExpress.LookAndFeel.Helpers.ControlUserLookAndFeel(this);
            this.lookAndFeel.StyleChanged += new EventHandler(OnLookAndFeel_StyleChanged);
            this.elementsLookAndFeel = new DevExpress.LookAndFeel.Helpers.EmbeddedLookAndFeel();
            UpdateElementsLookAndFeel();
            // The painter, view info, handler and printer come from overridable factory methods,
            // so a derived control can supply its own versions.
            painter = CreatePainterCore();
            viewInfo = CreateViewInfo();
            handler = CreateHandler();
            printer = CreatePrinter();
            customizationForm = null;
            navigationHelper = new NavigatableControlHelper();
            scrollInfo = new ScrollInfo(this);
            // Scroll bar value changes are routed to OnVScroll and OnHScroll. Dispose removes
            // these same two handlers.
            scrollInfo.VScroll.ValueChanged += new EventHandler(this.OnVScroll);
            scrollInfo.HScroll.ValueChanged += new EventHandler(this.OnHScroll);
            // Both scroll bars inherit their styling from the embedded elements look-and-feel, so
            // they follow it rather than the control's own LookAndFeel directly.
            scrollInfo.VScroll.LookAndFeel.ParentLookAndFeel = ElementsLookAndFeel;
            scrollInfo.HScroll.LookAndFeel.ParentLookAndFeel = ElementsLookAndFeel;

            // Adding the scroll bars as child controls places them inside the tree list, where
            // they are laid out and painted with it.
            Controls.AddRange(new Control[] { scrollInfo.VScroll, scrollInfo.HScroll });

            horzScrollVisibility = ScrollVisibility.Auto;
            vertScrollVisibility = ScrollVisibility.Auto;
            nodes = new TreeListNodes(this);
            columns = this.CreateColumns();
            columns.CollectionChanged += new System.ComponentModel.CollectionChangeEventHandler(Columns_Changed);

            // The binding fields are reset to no source, an empty member and no currency manager
            // before CreateDataCore builds the data layer.
            this.dataSource = null;
            this.dataMember = string.Empty;
            this.currencyManager = null;
            this.data = CreateDataCore();

            this.VisibleColumns = new VisibleColumnsList();
            // SortedColumns is assigned before the next line because NodesComparer receives this
            // list in its constructor.
            this.SortedColumns = new VisibleColumnsList();
            this.nodesComparer = new NodesComparer(this, SortedColumns);
            this.nodesIterator = CreateNodesIterator();
            this.selection = new TreeListMultiSelection(this);

            ToolTipController = new ToolTipController();

            this.errorInfo = new ErrorInfo();
            this.errorInfo.Changed += new EventHandler(OnErrorInfo_Changed);
            // Starts at 0, which matches RootValue's DefaultValue(0) and the value its setter
            // substitutes for null.
            this.rootValue = 0;
            this.deletingNodeID = -1;
            pressedColumn = sizedColumn = null;
            pressedNode = null;
            columnsImageList = stateImageList = selectImageList = null;
            // Every lock counter starts at zero.
            lockUpdate = lockScrollUpdate = lockSort = lockListChanged = lockUpdateDataSource = lockUnbound = lockReloadNodes = lockDelete =
                lockRefresh = lockDeserializing = lockExpandCollapse = 0;
            // The key, parent and image-index field names start from their default constants.
            // These match the DefaultValue attributes "ID", "ParentID" and "ImageIndex" on the
            // properties below.
            this.keyFieldName = defKeyFieldName;
            this.parentFieldName = defParentFieldName;
            this.imageIndexFieldName = defImageIndexFieldName;
            this.previewFieldName = string.Empty;
            this.borderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default;
            showButtonMode = ShowButtonModeEnum.ShowForFocusedCell;
            autoHeights = new Hashtable();
            optionsView = CreateOptionsView();
            optionsView.Changed += new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsViewChanged);
            optionsBehavior = CreateOptionsBehavior();
            optionsBehavior.Changed += new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsBehaviorChanged);
            optionsPrint = CreateOptionsPrint();
            optionsPrint.Changed += new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsPrintChanged);
            optionsSelection = CreateOptionsSelection();
            optionsSelection.Changed += new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsSelectionChanged);
            optionsMenu = CreateOptionsMenu();
            this.ClearInternalSettings();
            // -1 is the one value below the minimum that CheckRowHeight leaves unchanged, so this
            // initial value survives the RowHeight setter.
            this.rowHeight = -1;
            // The ColumnPanelRowHeight setter raises anything below -1 to -1, so -1 is the lowest
            // value the property can hold.
            this.columnPanelRowHeight = -1;
            this.previewLineCount = 1;
            this.customizationRowCount = 7;
            this.indicatorWidth = -1;
            this.rowAsFooterCount = 0;
            this.dragExpandDelay = 1000;
            this.horzScrollStep = 3;
            this.treeLineStyle = LineStyle.Percent50;
            this.viewStyles = new StyleHashTable(this);
            this.viewStylesInfo = CreateViewStylesInfo();
            this.bestFitVisibleOnly = false;
            this.treeListDisposing = false;
            this.mouseIn = false;
            this.blending = null;

            styles = new ViewStyleHashtable();
            styles.CollectionChanged += new CollectionChangeEventHandler(OnStyleCollectionChanged);
            styles.IsNeedSerializeStyle += new CheckIsNeedSerializeStyleEventHandler(OnCheckIsNeedSerializeStyle);

            this.customizationFormBounds = Rectangle.Empty;
            this.layoutVersion = string.Empty;
            // Drag-and-drop acceptance follows OptionsBehavior.DragNodes at construction, which is
            // why the behavior options are created earlier.
            this.AllowDrop = OptionsBehavior.DragNodes;
            SetUpControlStyles();
            // Style setup runs last, after viewStyles and the styles table exist and have their
            // handlers attached.
            SetUpViewStyles();
        }
        private void SetUpControlStyles() {
            // UserPaint with AllPaintingInWmPaint makes the control paint everything itself in
            // WM_PAINT without a separate background erase. DoubleBuffer draws through an
            // off-screen buffer to reduce flicker. SupportsTransparentBackColor lets BackColor
            // take an alpha below 255.
            SetStyle(ControlStyles.UserPaint | ControlStyles.SupportsTransparentBackColor | ControlStyles.AllPaintingInWmPaint | ControlStyles.DoubleBuffer, true);
        }
        private void SetUpViewStyles() {
            // The style reset is wrapped in BeginUpdate and EndUpdate, with EndUpdate in finally,
            // so the update lock is released even if RestoreDefaultStyles or FillViewStyles
            // throws.
            BeginUpdate();
            try {
                RestoreDefaultStyles();
                FillViewStyles(viewStyles);
            } finally {
                EndUpdate();
            }
        }
        /// <summary>
        /// Teardown runs only when disposing is true and the control is not yet disposed. A
        /// repeated Dispose, or the finalizer path, skips straight to base.Dispose. Handlers are
        /// removed with newly created delegates; this works because delegate equality compares
        /// target and method.
        /// </summary>
        protected override void Dispose(bool disposing) {
            // The flag is recorded before the IsDisposed check, so TreeListDisposing reports the
            // latest disposing argument during teardown even on the finalizer path.
            treeListDisposing = disposing;
            if(disposing && !IsDisposed) {
                // The customization UI is torn down first, before the data layer and look-and-feel
                // objects it may refer to are disposed.
                DestroyCustomization();
                this.Data.Dispose();
                // Assigning null through the CurrencyManager property, rather than to the field,
                // lets the property setter do whatever detaching it does.
                this.CurrencyManager = null;
                lookAndFeel.StyleChanged -= new EventHandler(OnLookAndFeel_StyleChanged);
                this.lookAndFeel.Dispose();
                this.elementsLookAndFeel.Dispose();
                appearance.Changed -= new EventHandler(OnAppearanceChanged);
                styles.CollectionChanged -= new CollectionChangeEventHandler(OnStyleCollectionChanged);
                styles.IsNeedSerializeStyle -= new CheckIsNeedSerializeStyleEventHandler(OnCheckIsNeedSerializeStyle);
                // After its handlers are detached, the styles table is cleared, so clearing it
                // raises no OnStyleCollectionChanged callbacks into a half-disposed control.
                styles.Clear();
                columns.CollectionChanged -= new System.ComponentModel.CollectionChangeEventHandler(Columns_Changed);
                scrollInfo.VScroll.ValueChanged -= new EventHandler(this.OnVScroll);
                scrollInfo.HScroll.ValueChanged -= new EventHandler(this.OnHScroll);

                this.errorInfo.Changed -= new EventHandler(OnErrorInfo_Changed);
                // The handler is removed first, so clearing the errors does not call back into
                // OnErrorInfo_Changed.
                this.errorInfo.ClearErrors();
                this.optionsView.Changed -= new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsViewChanged);
                this.optionsBehavior.Changed -= new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsBehaviorChanged);
                this.optionsPrint.Changed -= new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsPrintChanged);
                this.optionsSelection.Changed -= new DevExpress.Utils.Controls.BaseOptionChangedEventHandler(OnOptionsSelectionChanged);

                // The helpers created by the Create* factories are disposed here, after every
                // event subscription has been removed.
                printer.Dispose();
                viewInfo.Dispose();
                painter.Dispose();
                handler.Dispose();
                autoHeights.Clear();
                viewStyles.Clear();
                VisibleColumns.Clear();
                // Columns is cleared after its CollectionChanged handler has been removed, so
                // Columns_Changed is not raised for each removed column.
                this.Columns.Clear();
            }
            // base.Dispose is always reached, whatever the disposing value or disposal state.
            base.Dispose(disposing);
        }
        /// <summary>
        /// Runs once, before TreeList is first used. The `as` cast yields null when the returned
        /// license is not a DXLicense, so both that case and a trial license show the about form.
        /// </summary>
        static TreeList() {
            DXLicense license = LicenseManager.Validate(typeof(TreeList), 0) as DXLicense;
            if(license == null || license.LicType == DXLicenseType.Trial)
                About();
        }

        /// <summary>
        /// Passes this type, a product kind and a fixed integer array to AboutForm.Show. It is
        /// public, so callers can show the form directly.
        /// </summary>
        public static void About() {
            AboutForm.Show(typeof(TreeList), ProductKind.DXperienceWin,
                new int[] { 0x44, 0x45, 0x2bc, 0x2d0, 0x2d1 });
        }

        /// <summary>
        /// Each static object serves only as a unique identity key for one event. All instances
        /// share the keys, and no two of them can compare equal.
        /// </summary>
        static readonly object cellValueChanging = new object(), cellValueChanged = new object(), columnChanged = new object();
        static readonly object getStateImage = new object(), getSelectImage = new object(), getPreviewText = new object(), getPrintPreviewText = new object(), getPrintCustomSummaryValue = new object(), getCustomSummaryValue = new object(), customNodeCellEdit = new object(), nodeCellStyle = new object(), getNodeDisplayValue = new object();
        static readonly object beforeExpand = new object(), beforeCollapse = new object(), beforeDragNode = new object(), beforeFocusNode = new object();
        static readonly object afterExpand = new object(), afterCollapse = new object(), afterDragNode = new object(), afterFocusNode = new object();
        static readonly object calcNodeHeight = new object(), calcNodeDragImageIndex = new object(), nodeChanged = new object(), focusedNodeChanged = new object(), focusedColumnChanged = new object(), compareNodeValues = new object();
        static readonly object validatingEditor = new object(), validateNode = new object();
        static readonly object invalidValueException = new object(), invalidNodeException = new object();
        static readonly object selectionChanged = new object(), stateChanged = new object(), dragCancelNode = new object(), showCustomizationForm = new object(),
            hideCustomizationForm = new object(), columnButtonClick = new object();
        static readonly object shownEditor = new object(), hiddenEditor = new object();
        static readonly object customDrawNodeIndicator = new object(), customDrawNodeImages = new object(), customDrawColumnHeader = new object(), customDrawNodePreview = new object(), customDrawNodeButton = new object(), customDrawNodeCell = new object(), customDrawFooter = new object(), customDrawRowFooter = new object(), customDrawFooterCell = new object(), customDrawRowFooterCell = new object(), customDrawEmptyArea = new object();
        static readonly object treelistMenuItemClick = new object(), showTreeListMenu = new object();
        static readonly object leftCoordChanged = new object();
        static readonly object topVisibleNodeIndexChanged = new object();
        static readonly object stateImageClick = new object(), selectImageClick = new object();
        static readonly object defaultPaintHelperChanged = new object();
        static readonly object showingEditor = new object();
        static readonly object nodesReloaded = new object();
        static readonly object createCustomNode = new object();
        static readonly object startSorting = new object(), endSorting = new object();
        static readonly object layoutUpdated = new object();
        static readonly object layoutUpgrade = new object();
        static readonly object beforeLoadLayout = new object();

        /// <summary>
        /// The == check compares references, so assigning the same instance again does nothing. A
        /// different object, even an equivalent one, triggers UpdateDataSourceOnChangeDataSource.
        /// </summary>
        [DefaultValue(null),
        TypeConverter("System.Windows.Forms.Design.DataSourceConverter, System.Design"),
        Category("Data")]
        public object DataSource {
            get {
                return dataSource;
            }
            set {
                if(DataSource == value) return;
                dataSource = value;
                UpdateDataSourceOnChangeDataSource();
            }
        }
        [DefaultValue(""), Editor("System.Windows.Forms.Design.DataMemberListEditor, System.Design", typeof(System.Drawing.Design.UITypeEditor)), Category("Data"),
        Localizable(true)]
        public string DataMember {
            get {
                return dataMember;
            }
            set {
                // Null becomes an empty string before the comparison, so switching between null
                // and "" never triggers a data refresh.
                if(value == null) value = string.Empty;
                if(DataMember == value) return;
                dataMember = value;
                UpdateDataSourceOnChangeDataSource();
            }
        }
        [
        Category("Data"),
        DefaultValue(0),
        Editor("DevExpress.Utils.Editors.UIObjectEditor, DevExpress.Utils3",
            typeof(System.Drawing.Design.UITypeEditor)),
        XtraSerializableProperty(),
        Localizable(true)
        ]
        public object RootValue {
            // The setter has no change check and starts no refresh. It only stores the value, with
            // null replaced by a boxed 0.
            get { return rootValue; }
            set {
                if (value == null) value = 0;
                rootValue = value;
            }
        }
        [DefaultValue(null), Category("Appearance")]
        public ImageList StateImageList {
            get {
                return stateImageList;
            }
            set {
                // Setting ViewInfo.RC.NeedsRestore before LayoutChanged is the same sequence used
                // by the other image lists, RowHeight and ColumnPanelRowHeight.
                if ((StateImageList != value)) {
                    this.stateImageList = value;
                    this.ViewInfo.RC.NeedsRestore = true;
                    LayoutChanged();
                }
            }
        }


        [Category("Appearance"), DefaultValue(null)]
        public ImageList SelectImageList {
            get {
                return selectImageList;
            }
            set {
                if ((SelectImageList != value)) {
                    this.selectImageList = value;
                    this.ViewInfo.RC.NeedsRestore = true;
                    LayoutChanged();
                }
            }
        }

        [Category("Appearance"), DefaultValue(null)]
        public ImageList ColumnsImageList {
            get {
                return columnsImageList;
            }
            set {
                if ((ColumnsImageList != value)) {
                    this.columnsImageList = value;
                    this.ViewInfo.RC.NeedsRestore = true;
                    LayoutChanged();
                }
            }
        }

        [Category("Data"), DefaultValue("ImageIndex"), Localizable(true),
        TypeConverter("DevExpress.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.XtraTreeList3.Design"),
        XtraSerializableProperty()]
        public string ImageIndexFieldName {
            get { return imageIndexFieldName; }
            set {
                // Like KeyFieldName and ParentFieldName, this normalizes null to empty and, on a
                // real change, passes ServiceColumnChanged a tag naming which service field
                // changed along with the new name.
                if(value == null) value = string.Empty;
                if (ImageIndexFieldName != value) {
                    imageIndexFieldName = value;
                    ServiceColumnChanged(ServiceColumnEnum.ImageIndexFieldName, ImageIndexFieldName);
                }
            }
        }

        [DefaultValue("ID"), XtraSerializableProperty(), Category("Data"), Localizable(true),
        TypeConverter("DevExpress.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.XtraTreeList3.Design"),]
        public string KeyFieldName {
            get {
                return keyFieldName;
            }
            // For example, changing "ID" to "NodeID" calls
            // ServiceColumnChanged(ServiceColumnEnum.KeyFieldName, "NodeID"). Setting "ID" again
            // calls nothing.
            set {
                if(value == null) value = string.Empty;
                if(KeyFieldName != value) {
                    keyFieldName = value;
                    ServiceColumnChanged(ServiceColumnEnum.KeyFieldName, KeyFieldName);
                }
            }
        }

        [DefaultValue("ParentID"), Category("Data"), XtraSerializableProperty(), Localizable(true),
        TypeConverter("DevExpress.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.XtraTreeList3.Design"),]
        public string ParentFieldName {
            get {
                return parentFieldName;
            }
            set {
                if(value == null) value = string.Empty;
                if(ParentFieldName != value) {
                    parentFieldName = value;
                    ServiceColumnChanged(ServiceColumnEnum.ParentFieldName, ParentFieldName);
                }
            }
        }

        [Category("Data"), XtraSerializableProperty(), DefaultValue(""), Localizable(true),
        TypeConverter("DevExpress.XtraTreeList.Design.TypeConverters.FieldNameTypeConverter, DevExpress.XtraTreeList3.Design"),]
        public string PreviewFieldName {
            get {
                return previewFieldName;
            }
            // Unlike the other field-name properties, a change here only calls LayoutChanged, not
            // ServiceColumnChanged.
            set {
                if(value == null) value = string.Empty;
                if(PreviewFieldName != value) {
                    previewFieldName = value;
                    LayoutChanged();
                }
            }
        }

        [
        Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Obsolete("You must use the OptionsView property instead")]
        public ViewOptionsFlags ViewOptions {
            get { return ViewOptionsFlags.None; }
            set {
                if(IsLoading) OptionsView.ConvertFromFlags(value);
            }
        }
        /// <summary>
        /// The designer serializer finds ShouldSerialize&lt;Name&gt; methods by name. This one lets
        /// OptionsView decide whether it differs enough from its defaults to be written out.
        /// </summary>
        private bool ShouldSerializeOptionsView() { return OptionsView.ShouldSerializeCore(this); }
        [Category("Options"), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public TreeListOptionsView OptionsView { get { return optionsView; } }
        [
        Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Obsolete("You must use the OptionsSelection property instead")]
        public SelectionOptionsFlags SelectionOptions {
            get { return SelectionOptionsFlags.None; }
            set {
                if(IsLoading) OptionsSelection.ConvertFromFlags(value);
            }
        }
        private bool ShouldSerializeOptionsSelection() { return OptionsSelection.ShouldSerializeCore(this); }
        [Category("Options"), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public TreeListOptionsSelection OptionsSelection { get { return optionsSelection; } }

        [
        Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Obsolete("You must use the OptionsBehavior property instead")]
        public BehaviorOptionsFlags BehaviorOptions {
            get { return BehaviorOptionsFlags.None; }
            set {
                if (IsLoading) {
                    OptionsBehavior.ConvertFromFlags(value);
                    OptionsSelection.SetMultiSelect((value & BehaviorOptionsFlags.MultiSelect) != 0);
                }
            }
        }
        private bool ShouldSerializeOptionsBehavior() { return OptionsBehavior.ShouldSerializeCore(this); }
        [Category("Options"), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public TreeListOptionsBehavior OptionsBehavior { get { return optionsBehavior; } }

        [
        Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Obsolete("You must use the OptionsPrint property instead")]
        public PrintOptionsFlags PrintOptions {
            get { return PrintOptionsFlags.None; }
            set {
                if (IsLoading) OptionsPrint.ConvertFromFlags(value);
            }
        }
        private bool ShouldSerializeOptionsPrint() { return OptionsPrint.ShouldSerializeCore(this); }
        [Category("Options"), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public TreeListOptionsPrint OptionsPrint { get { return optionsPrint; } }
        [
        Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Obsolete("You must use the OptionsMenu property instead")]
        public MenuOptionsFlags MenuOptions {
            get { return MenuOptionsFlags.None; }
            // Follows the same pattern as the other flag properties: None on read, and conversion
            // into OptionsMenu only while loading.
            set { if (IsLoading) OptionsMenu.ConvertFromFlags(value); }
        }
        private bool ShouldSerializeOptionsMenu() { return OptionsMenu.ShouldSerializeCore(this); }
        [Category("Options"), XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public TreeListOptionsMenu OptionsMenu { get { return optionsMenu; } }

        [DefaultValue(DevExpress.XtraEditors.Controls.BorderStyles.Default), Category("Appearance"),
        XtraSerializableProperty()]
        public BorderStyles BorderStyle {
            get { return borderStyle; }
            // Any change to the border style calls LayoutChanged. Assigning the current value
            // returns early.
            set {
                if(BorderStyle == value) return;
                borderStyle = value;
                LayoutChanged();
            }
        }

        [DefaultValue(ShowButtonModeEnum.ShowForFocusedCell), Category("Appearance"), XtraSerializableProperty(), Localizable(true)]
        public ShowButtonModeEnum ShowButtonMode {
            get { return showButtonMode; }
            set {
                if(ShowButtonMode != value) {
                    showButtonMode = value;
                    LayoutChanged();
                }
            }
        }
        [Obsolete, Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public int GroupButtonSize {
            get { return -1; }
            set { }
        }
        [DefaultValue(-1), Category("Appearance"), XtraSerializableProperty()]
        public virtual int IndicatorWidth {
            get { return indicatorWidth; }
            set {
                // Any value below 4 becomes -1 before the comparison. For example, 3 and 0 both
                // store -1, while 4 is kept.
                if(value < 4) value = -1;
                if(IndicatorWidth == value) return;
                indicatorWidth = value;
                LayoutChanged();
            }
        }
        [DefaultValue(1), Category("Appearance"), XtraSerializableProperty(), Localizable(true)]
        public int PreviewLineCount {
            get { return previewLineCount; }
            set {
                // Clamped to 1..10 before the comparison. For example, 0 stores 1 and 15 stores
                // 10. LayoutChanged runs only if the clamped value differs.
                if(value < 1) value = 1;
                if(value > 10) value = 10;
                if(PreviewLineCount != value) {
                    previewLineCount = value;
                    LayoutChanged();
                }
            }
        }

        [DefaultValue(7), Category("Appearance"), XtraSerializableProperty(), Localizable(true)]
        public int CustomizationRowCount {
            get { return customizationRowCount; }
            set {
                // Clamped to 3..30. For example, 2 stores 3 and 50 stores 30. A change only
                // resizes the customization form when one exists; no layout pass runs.
                if(value < 3) value = 3;
                if(value > 30) value = 30;
                if(customizationRowCount != value) {
                    customizationRowCount = value;
                    if(CustomizationForm != null) CustomizationForm.UpdateSize();
                }
            }
        }

        protected virtual int MinRowHeight { get { return 8; } }
        /// <summary>
        /// A value below MinRowHeight becomes MinRowHeight unless it is exactly -1. With the
        /// default minimum of 8: 5 → 8, -2 → 8, -1 stays -1, and 20 stays 20.
        /// </summary>
        internal int CheckRowHeight(int value) {
            if(value < MinRowHeight && value != -1) value = MinRowHeight;
            return value;
        }
        [DefaultValue(-1), Category("Appearance"), XtraSerializableProperty(), Localizable(true)]
        public int RowHeight {
            get { return rowHeight; }
            set {
                // The value is normalized through CheckRowHeight before the equality test, so
                // assigning 5 when RowHeight is already 8 does nothing.
                value = CheckRowHeight(value);
                if(RowHeight == value) return;
                rowHeight = value;
                viewInfo.RC.NeedsRestore = true;
                LayoutChanged();
            }
        }

        [DefaultValue(-1), Category("Appearance"), XtraSerializableProperty(), Localizable(true)]
        public int ColumnPanelRowHeight {
            get { return columnPanelRowHeight; }
            set {
                // Only values below -1 are raised. There is no minimum height as there is for
                // RowHeight, so 0 or 2 are stored as given.
                if(value < -1) value = -1;
                if(ColumnPanelRowHeight != value) {
                    columnPanelRowHeight = value;
                    viewInfo.RC.NeedsRestore = true;
                    LayoutChanged();
                }
            }
        }
        [DefaultValue(1000), Category("Behavior"), XtraSerializableProperty(), Localizable(true)]
        public int DragExpandDelay {
            get { return dragExpandDelay; }
            set {
                // Clamped to 5..4000 and stored without a change check or layout pass. For
                // example, 0 stores 5 and 10000 stores 4000.
                if(value < 5) value = 5;
                if(value > 4000) value = 4000;
                dragExpandDelay = value;
            }
        }

        [Browsable(false)]
        public TreeListCustomizationForm CustomizationForm { get { return customizationForm; } }

        [Browsable(false)]
        public TreeListNodesIterator NodesIterator { get { return nodesIterator; } }

        [Browsable(false)]
        public TreeListPainter Painter { get { return painter; } }

        /// <summary>
        /// Reads the state held by the handler, so it reflects whatever interaction the handler is
        /// currently tracking.
        /// </summary>
        [Browsable(false)]
        public TreeListState State { get { return this.Handler.State; } }
        [Browsable(false)]
        public bool IsUnboundMode { get { return this.Data.IsUnboundMode; } }
        [Browsable(false)]
        public virtual bool CanShowEditor {
            get {
                if(State != TreeListState.Regular && State != TreeListState.NodePressed) return false;
                if(!OptionsBehavior.Editable) return false;
                if(FocusedRowIndex < 0 || FocusedRowIndex > RowCount - 1 || FocusedCellIndex < 0 || FocusedCellIndex > VisibleColumnCount - 1) return false;
                // FocusedColumn is read only after the cell index has been shown to be within the
                // visible columns.
                if(!FocusedColumn.OptionsColumn.AllowEdit) return false;
                bool cancel = false;
                // Handlers can set cancel to veto the editor. The property returns the opposite of
                // the final cancel value.
                RaiseShowingEditor(ref cancel);
                return !cancel;
            }
        }

        [DefaultValue(false), Category("Behavior"), XtraSerializableProperty(), Localizable(true)]
        public bool BestFitVisibleOnly {
            get { return bestFitVisibleOnly; }
            // Stored as given, with no layout refresh.
            set {
                bestFitVisibleOnly = value;
            }
        }

        /// <summary>
        /// Mirrors the disposing argument recorded at the start of Dispose. It is false until
        /// Dispose runs.
        /// </summary>
        [Browsable(false)]
        public bool TreeListDisposing { get { return treeListDisposing; } }
        [Browsable(false)]
        public TreeListMultiSelection Selection { get { return selection; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Appearance")]
        public virtual UserLookAndFeel LookAndFeel {
            get { return lookAndFeel; }
        }
        private bool ShouldSerializeLookAndFeel() { return LookAndFeel.ShouldSerialize(); }
        /// <summary>
        /// This embedded look-and-feel is separate from LookAndFeel. The constructor refreshes it
        /// through UpdateElementsLookAndFeel and uses it as the parent for both scroll bars.
        /// </summary>
        protected internal UserLookAndFeel ElementsLookAndFeel { get { return elementsLookAndFeel; } }
    }
}
