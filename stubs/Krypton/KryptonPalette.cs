// Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which cannot be had here:
// only the palette object tree that FrmSendSMS sets, and the enums it assigns. Each type is a
// plain holder of the values set on it; one type serves every place where the tree repeats.
namespace ComponentFactory.Krypton.Toolkit
{
    /// <summary>
    /// Here a plain class, not a Component: values set on it are only stored, and no control is
    /// repainted and no change event is raised, unlike the toolkit's palette.
    /// </summary>
    public class KryptonPalette
    {
        /// <summary>
        /// InheritBool here has only Inherit, so this can hold no other named value; the toolkit's
        /// enum also has True and False.
        /// </summary>
        public InheritBool AllowFormChrome { get; set; }
        public ButtonSpecsSettings ButtonSpecs { get; } = new ButtonSpecsSettings();
        public ButtonStylesSettings ButtonStyles { get; } = new ButtonStylesSettings();
        public CommonSettings Common { get; } = new CommonSettings();
        public ContextMenuSettings ContextMenu { get; } = new ContextMenuSettings();
        public ControlStylesSettings ControlStyles { get; } = new ControlStylesSettings();
        public FormStylesSettings FormStyles { get; } = new FormStylesSettings();
        public GridStylesSettings GridStyles { get; } = new GridStylesSettings();
        public HeaderStylesSettings HeaderStyles { get; } = new HeaderStylesSettings();
        public InputControlStylesSettings InputControlStyles { get; } = new InputControlStylesSettings();
        public LabelStylesSettings LabelStyles { get; } = new LabelStylesSettings();
        public PanelStylesSettings PanelStyles { get; } = new PanelStylesSettings();
        public RibbonSettings Ribbon { get; } = new RibbonSettings();
        public SeparatorStylesSettings SeparatorStyles { get; } = new SeparatorStylesSettings();
        public TabStylesSettings TabStyles { get; } = new TabStylesSettings();
    }

    /// <summary>
    /// Used here for every Back entry but holds only ImageStyle, whereas the toolkit's background
    /// settings also carry colours, a draw flag and alignment.
    /// </summary>
    public class ImageStyleSettings
    {
        public PaletteImageStyle ImageStyle { get; set; }
    }

    /// <summary>
    /// Holds only DrawBorders and ImageStyle, whereas the toolkit's border settings also carry
    /// colours, width and rounding.
    /// </summary>
    public class BorderSettings
    {
        public PaletteDrawBorders DrawBorders { get; set; }
        public PaletteImageStyle ImageStyle { get; set; }
    }

    public class ButtonSpecSettings
    {
        public PaletteButtonOrientation Orientation { get; set; }
        public PaletteButtonStyle Style { get; set; }
    }

    public class ButtonSpecsSettings
    {
        public ButtonSpecSettings ArrowDown { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings ArrowLeft { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings ArrowRight { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings ArrowUp { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings Close { get; } = new ButtonSpecSettings();
        public CommonSettings Common { get; } = new CommonSettings();
        public ButtonSpecSettings Context { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings DropDown { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings FormClose { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings FormMax { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings FormMin { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings FormRestore { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings Generic { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings Next { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings PendantClose { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings PendantMin { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings PendantRestore { get; } = new ButtonSpecSettings();
        public ButtonSpecSettings Previous { get; } = new ButtonSpecSettings();
    }

    public class ButtonStyleSettings
    {
        public BackBorderContentSettings OverrideDefault { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings OverrideFocus { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateCheckedNormal { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateCheckedPressed { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateCheckedTracking { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateCommon { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateDisabled { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateNormal { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StatePressed { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateTracking { get; } = new BackBorderContentSettings();
    }

    public class ButtonStylesSettings
    {
        public ButtonStyleSettings ButtonAlternate { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonButtonSpec { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonCluster { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonCommon { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonCustom1 { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonCustom2 { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonCustom3 { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonForm { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonInputControl { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonLowProfile { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonNavigatorMini { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonNavigatorStack { get; } = new ButtonStyleSettings();
        public ButtonStyleSettings ButtonStandalone { get; } = new ButtonStyleSettings();
    }

    public class CommonSettings
    {
        public PaletteButtonOrientation Orientation { get; set; }
        public BackBorderContentSettings StateCommon { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateDisabled { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateOthers { get; } = new BackBorderContentSettings();
        public PaletteButtonStyle Style { get; set; }
    }

    public class ContentSettings
    {
        public ImageSettings Image { get; } = new ImageSettings();
        public PaletteImageStyle ImageStyle { get; set; }
        public LongTextSettings LongText { get; } = new LongTextSettings();
        public ShortTextSettings ShortText { get; } = new ShortTextSettings();
        public PaletteTextTrim Trim { get; set; }
    }

    public class ContextMenuSettings
    {
        public ContextMenuStateSettings StateChecked { get; } = new ContextMenuStateSettings();
        public ContextMenuStateSettings StateCommon { get; } = new ContextMenuStateSettings();
        public ContextMenuStateSettings StateDisabled { get; } = new ContextMenuStateSettings();
        public ContextMenuStateSettings StateHighlight { get; } = new ContextMenuStateSettings();
        public ContextMenuStateSettings StateNormal { get; } = new ContextMenuStateSettings();
    }

    public class ContextMenuStateSettings
    {
        public BackBorderSettings ControlInner { get; } = new BackBorderSettings();
        public BackBorderSettings ControlOuter { get; } = new BackBorderSettings();
        public BackBorderContentSettings Heading { get; } = new BackBorderContentSettings();
        public BackBorderSettings ItemHighlight { get; } = new BackBorderSettings();
        public BackBorderContentSettings ItemImage { get; } = new BackBorderContentSettings();
        public BackBorderSettings ItemImageColumn { get; } = new BackBorderSettings();
        public LabelStyleStateSettings ItemShortcutText { get; } = new LabelStyleStateSettings();
        public BackBorderSettings ItemSplit { get; } = new BackBorderSettings();
        public LabelStyleStateSettings ItemTextAlternate { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings ItemTextStandard { get; } = new LabelStyleStateSettings();
        public BackBorderSettings Separator { get; } = new BackBorderSettings();
    }

    public class ControlStyleSettings
    {
        public BackBorderSettings StateCommon { get; } = new BackBorderSettings();
        public BackBorderSettings StateDisabled { get; } = new BackBorderSettings();
        public BackBorderSettings StateNormal { get; } = new BackBorderSettings();
    }

    public class ControlStylesSettings
    {
        public ControlStyleSettings ControlAlternate { get; } = new ControlStyleSettings();
        public ControlStyleSettings ControlClient { get; } = new ControlStyleSettings();
        public ControlStyleSettings ControlCommon { get; } = new ControlStyleSettings();
        public ControlStyleSettings ControlCustom1 { get; } = new ControlStyleSettings();
        public ControlStyleSettings ControlRibbon { get; } = new ControlStyleSettings();
        public ControlStyleSettings ControlRibbonAppMenu { get; } = new ControlStyleSettings();
        public ControlStyleSettings ControlToolTip { get; } = new ControlStyleSettings();
    }

    public class FormStyleSettings
    {
        public BackBorderSettings StateActive { get; } = new BackBorderSettings();
        public BackBorderSettings StateCommon { get; } = new BackBorderSettings();
        public BackBorderSettings StateInactive { get; } = new BackBorderSettings();
    }

    public class FormStylesSettings
    {
        public FormStyleSettings FormCommon { get; } = new FormStyleSettings();
        public FormStyleSettings FormCustom1 { get; } = new FormStyleSettings();
        public FormStyleSettings FormMain { get; } = new FormStyleSettings();
    }

    public class GridStyleSettings
    {
        public GridStyleStateSettings StateCommon { get; } = new GridStyleStateSettings();
        public GridStyleStateSettings StateDisabled { get; } = new GridStyleStateSettings();
        public GridStyleStateSettings StateNormal { get; } = new GridStyleStateSettings();
        public GridStyleStateSettings StatePressed { get; } = new GridStyleStateSettings();
        public GridStyleStateSettings StateSelected { get; } = new GridStyleStateSettings();
        public GridStyleStateSettings StateTracking { get; } = new GridStyleStateSettings();
    }

    public class GridStyleStateSettings
    {
        public PaletteBackStyle BackStyle { get; set; }
        public ImageStyleSettings Background { get; } = new ImageStyleSettings();
        public BackBorderContentSettings DataCell { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings HeaderColumn { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings HeaderRow { get; } = new BackBorderContentSettings();
    }

    public class GridStylesSettings
    {
        public GridStyleSettings GridCommon { get; } = new GridStyleSettings();
        public GridStyleSettings GridCustom1 { get; } = new GridStyleSettings();
        public GridStyleSettings GridList { get; } = new GridStyleSettings();
        public GridStyleSettings GridSheet { get; } = new GridStyleSettings();
    }

    public class HeaderStyleSettings
    {
        public BackBorderContentSettings StateCommon { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateDisabled { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateNormal { get; } = new BackBorderContentSettings();
    }

    public class HeaderStylesSettings
    {
        public HeaderStyleSettings HeaderCommon { get; } = new HeaderStyleSettings();
        public HeaderStyleSettings HeaderCustom1 { get; } = new HeaderStyleSettings();
        public HeaderStyleSettings HeaderCustom2 { get; } = new HeaderStyleSettings();
        public HeaderStyleSettings HeaderForm { get; } = new HeaderStyleSettings();
        public HeaderStyleSettings HeaderPrimary { get; } = new HeaderStyleSettings();
        public HeaderStyleSettings HeaderSecondary { get; } = new HeaderStyleSettings();
    }

    public class BackBorderContentSettings
    {
        public ImageStyleSettings Back { get; } = new ImageStyleSettings();
        public BorderSettings Border { get; } = new BorderSettings();
        public ContentSettings Content { get; } = new ContentSettings();
    }

    public class ImageSettings
    {
        public PaletteImageEffect Effect { get; set; }
    }

    public class InputControlStyleSettings
    {
        public BackBorderContentSettings StateActive { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateCommon { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateDisabled { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateNormal { get; } = new BackBorderContentSettings();
    }

    public class InputControlStylesSettings
    {
        public InputControlStyleSettings InputControlCommon { get; } = new InputControlStyleSettings();
        public InputControlStyleSettings InputControlCustom1 { get; } = new InputControlStyleSettings();
        public InputControlStyleSettings InputControlRibbon { get; } = new InputControlStyleSettings();
        public InputControlStyleSettings InputControlStandalone { get; } = new InputControlStyleSettings();
    }

    public class BackBorderSettings
    {
        public ImageStyleSettings Back { get; } = new ImageStyleSettings();
        public BorderSettings Border { get; } = new BorderSettings();
    }

    public class LabelStyleSettings
    {
        public LabelStyleStateSettings OverrideFocus { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings OverrideNotVisited { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings OverridePressed { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings OverrideVisited { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings StateCommon { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings StateDisabled { get; } = new LabelStyleStateSettings();
        public LabelStyleStateSettings StateNormal { get; } = new LabelStyleStateSettings();
    }

    public class LabelStyleStateSettings
    {
        public ImageSettings Image { get; } = new ImageSettings();
        public LongTextSettings LongText { get; } = new LongTextSettings();
        public ShortTextSettings ShortText { get; } = new ShortTextSettings();
    }

    public class LabelStylesSettings
    {
        public LabelStyleSettings LabelCommon { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelCustom1 { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelCustom2 { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelCustom3 { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelKeyTip { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelNormalControl { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelNormalPanel { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelSuperTip { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelTitleControl { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelTitlePanel { get; } = new LabelStyleSettings();
        public LabelStyleSettings LabelToolTip { get; } = new LabelStyleSettings();
    }

    public class LongTextSettings
    {
        public System.Drawing.Font Font { get; set; }
        public PaletteImageStyle ImageStyle { get; set; }
        public PaletteTextTrim Trim { get; set; }
    }

    public class PanelStyleSettings
    {
        public ImageStyleSettings StateCommon { get; } = new ImageStyleSettings();
        public ImageStyleSettings StateDisabled { get; } = new ImageStyleSettings();
        public ImageStyleSettings StateNormal { get; } = new ImageStyleSettings();
    }

    public class PanelStylesSettings
    {
        public PanelStyleSettings PanelAlternate { get; } = new PanelStyleSettings();
        public PanelStyleSettings PanelClient { get; } = new PanelStyleSettings();
        public PanelStyleSettings PanelCommon { get; } = new PanelStyleSettings();
        public PanelStyleSettings PanelCustom1 { get; } = new PanelStyleSettings();
    }

    public class RibbonSettings
    {
        public RibbonAppButtonSettings RibbonAppButton { get; } = new RibbonAppButtonSettings();
        public BackColorsSettings RibbonAppMenuDocs { get; } = new BackColorsSettings();
        public TextColorSettings RibbonAppMenuDocsEntry { get; } = new TextColorSettings();
        public TextColorSettings RibbonAppMenuDocsTitle { get; } = new TextColorSettings();
        public BackColorsSettings RibbonAppMenuInner { get; } = new BackColorsSettings();
        public BackColorsSettings RibbonAppMenuOuter { get; } = new BackColorsSettings();
        public RibbonGeneralSettings RibbonGeneral { get; } = new RibbonGeneralSettings();
        public RibbonGroupAreaSettings RibbonGroupArea { get; } = new RibbonGroupAreaSettings();
        public RibbonGroupLabelTextSettings RibbonGroupButtonText { get; } = new RibbonGroupLabelTextSettings();
        public RibbonGroupLabelTextSettings RibbonGroupCheckBoxText { get; } = new RibbonGroupLabelTextSettings();
        public RibbonBackStatesSettings RibbonGroupCollapsedBack { get; } = new RibbonBackStatesSettings();
        public RibbonBackStatesSettings RibbonGroupCollapsedBorder { get; } = new RibbonBackStatesSettings();
        public RibbonBackStatesSettings RibbonGroupCollapsedFrameBack { get; } = new RibbonBackStatesSettings();
        public RibbonBackStatesSettings RibbonGroupCollapsedFrameBorder { get; } = new RibbonBackStatesSettings();
        public RibbonTextStatesSettings RibbonGroupCollapsedText { get; } = new RibbonTextStatesSettings();
        public RibbonGroupLabelTextSettings RibbonGroupLabelText { get; } = new RibbonGroupLabelTextSettings();
        public RibbonBackStatesSettings RibbonGroupNormalBorder { get; } = new RibbonBackStatesSettings();
        public RibbonGroupNormalTitleSettings RibbonGroupNormalTitle { get; } = new RibbonGroupNormalTitleSettings();
        public RibbonGroupLabelTextSettings RibbonGroupRadioButtonText { get; } = new RibbonGroupLabelTextSettings();
        public BackColorsSettings RibbonQATFullbar { get; } = new BackColorsSettings();
        public RibbonQATMinibarSettings RibbonQATMinibar { get; } = new RibbonQATMinibarSettings();
        public BackColorsSettings RibbonQATOverflow { get; } = new BackColorsSettings();
        public RibbonTabSettings RibbonTab { get; } = new RibbonTabSettings();
    }

    public class RibbonAppButtonSettings
    {
        public BackColorsSettings StateCommon { get; } = new BackColorsSettings();
        public BackColorsSettings StateNormal { get; } = new BackColorsSettings();
        public BackColorsSettings StatePressed { get; } = new BackColorsSettings();
        public BackColorsSettings StateTracking { get; } = new BackColorsSettings();
    }

    public class TextColorSettings
    {
        public System.Drawing.Color TextColor { get; set; }
    }

    public class RibbonGeneralSettings
    {
        public System.Drawing.Color DisabledDark { get; set; }
        public System.Drawing.Color DisabledLight { get; set; }
        public System.Drawing.Color GroupDialogDark { get; set; }
        public System.Drawing.Color GroupDialogLight { get; set; }
        public System.Drawing.Color GroupSeparatorDark { get; set; }
        public System.Drawing.Color GroupSeparatorLight { get; set; }
        public System.Drawing.Color MinimizeBarDarkColor { get; set; }
        public System.Drawing.Color MinimizeBarLightColor { get; set; }
        public System.Drawing.Color QATButtonDarkColor { get; set; }
        public System.Drawing.Color QATButtonLightColor { get; set; }
        public System.Drawing.Color TabSeparatorColor { get; set; }
        public System.Drawing.Color TabSeparatorContextColor { get; set; }
    }

    public class RibbonGroupAreaSettings
    {
        public BackColorsSettings StateCheckedNormal { get; } = new BackColorsSettings();
        public BackColorsSettings StateCommon { get; } = new BackColorsSettings();
        public BackColorsSettings StateContextCheckedNormal { get; } = new BackColorsSettings();
    }

    public class RibbonTextStatesSettings
    {
        public TextColorSettings StateCommon { get; } = new TextColorSettings();
        public TextColorSettings StateContextNormal { get; } = new TextColorSettings();
        public TextColorSettings StateContextTracking { get; } = new TextColorSettings();
        public TextColorSettings StateNormal { get; } = new TextColorSettings();
        public TextColorSettings StateTracking { get; } = new TextColorSettings();
    }

    public class RibbonGroupLabelTextSettings
    {
        public TextColorSettings StateCommon { get; } = new TextColorSettings();
        public TextColorSettings StateDisabled { get; } = new TextColorSettings();
        public TextColorSettings StateNormal { get; } = new TextColorSettings();
    }

    public class RibbonBackStatesSettings
    {
        public BackColorsSettings StateCommon { get; } = new BackColorsSettings();
        public BackColorsSettings StateContextNormal { get; } = new BackColorsSettings();
        public BackColorsSettings StateContextTracking { get; } = new BackColorsSettings();
        public BackColorsSettings StateNormal { get; } = new BackColorsSettings();
        public BackColorsSettings StateTracking { get; } = new BackColorsSettings();
    }

    public class RibbonGroupNormalTitleSettings
    {
        public BackColorsTextSettings StateCommon { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateContextNormal { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateContextTracking { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateNormal { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateTracking { get; } = new BackColorsTextSettings();
    }

    public class BackColorsSettings
    {
        public System.Drawing.Color BackColor1 { get; set; }
        public System.Drawing.Color BackColor2 { get; set; }
        public System.Drawing.Color BackColor3 { get; set; }
        public System.Drawing.Color BackColor4 { get; set; }
        public System.Drawing.Color BackColor5 { get; set; }
    }

    public class RibbonQATMinibarSettings
    {
        public BackColorsSettings StateActive { get; } = new BackColorsSettings();
        public BackColorsSettings StateCommon { get; } = new BackColorsSettings();
        public BackColorsSettings StateInactive { get; } = new BackColorsSettings();
    }

    public class RibbonTabSettings
    {
        public BackColorsTextSettings OverrideFocus { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateCheckedNormal { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateCheckedTracking { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateCommon { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateContextCheckedNormal { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateContextCheckedTracking { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateContextTracking { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateNormal { get; } = new BackColorsTextSettings();
        public BackColorsTextSettings StateTracking { get; } = new BackColorsTextSettings();
    }

    public class BackColorsTextSettings
    {
        public System.Drawing.Color BackColor1 { get; set; }
        public System.Drawing.Color BackColor2 { get; set; }
        public System.Drawing.Color BackColor3 { get; set; }
        public System.Drawing.Color BackColor4 { get; set; }
        public System.Drawing.Color BackColor5 { get; set; }
        public System.Drawing.Color TextColor { get; set; }
    }

    public class SeparatorStyleSettings
    {
        public BackBorderSettings StateCommon { get; } = new BackBorderSettings();
        public BackBorderSettings StateDisabled { get; } = new BackBorderSettings();
        public BackBorderSettings StateNormal { get; } = new BackBorderSettings();
        public BackBorderSettings StatePressed { get; } = new BackBorderSettings();
        public BackBorderSettings StateTracking { get; } = new BackBorderSettings();
    }

    public class SeparatorStylesSettings
    {
        public SeparatorStyleSettings SeparatorCommon { get; } = new SeparatorStyleSettings();
        public SeparatorStyleSettings SeparatorCustom1 { get; } = new SeparatorStyleSettings();
        public SeparatorStyleSettings SeparatorHighInternalProfile { get; } = new SeparatorStyleSettings();
        public SeparatorStyleSettings SeparatorHighProfile { get; } = new SeparatorStyleSettings();
        public SeparatorStyleSettings SeparatorLowProfile { get; } = new SeparatorStyleSettings();
    }

    public class ShortTextSettings
    {
        public System.Drawing.Color Color1 { get; set; }
        public System.Drawing.Color Color2 { get; set; }
        public PaletteColorStyle ColorStyle { get; set; }
        public System.Drawing.Font Font { get; set; }
        public PaletteImageStyle ImageStyle { get; set; }
        public PaletteRelativeAlign TextH { get; set; }
        public PaletteRelativeAlign TextV { get; set; }
        public PaletteTextTrim Trim { get; set; }
    }

    public class TabStyleSettings
    {
        public BackBorderContentSettings OverrideFocus { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateCommon { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateDisabled { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateNormal { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StatePressed { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateSelected { get; } = new BackBorderContentSettings();
        public BackBorderContentSettings StateTracking { get; } = new BackBorderContentSettings();
    }

    public class TabStylesSettings
    {
        public TabStyleSettings TabCommon { get; } = new TabStyleSettings();
        public TabStyleSettings TabCustom1 { get; } = new TabStyleSettings();
        public TabStyleSettings TabCustom2 { get; } = new TabStyleSettings();
        public TabStyleSettings TabCustom3 { get; } = new TabStyleSettings();
        public TabStyleSettings TabHighProfile { get; } = new TabStyleSettings();
        public TabStyleSettings TabLowProfile { get; } = new TabStyleSettings();
        public TabStyleSettings TabOneNote { get; } = new TabStyleSettings();
        public TabStyleSettings TabStandardProfile { get; } = new TabStyleSettings();
    }

    public enum InheritBool { Inherit }

    /// <summary>
    /// Only two members here; the toolkit's PaletteBackStyle has many more styles.
    /// </summary>
    public enum PaletteBackStyle { ControlClient, GridBackgroundList }

    /// <summary>
    /// Only Inherit here; the toolkit's enum also has fixed orientations.
    /// </summary>
    public enum PaletteButtonOrientation { Inherit }

    /// <summary>
    /// Only Inherit here; the toolkit's PaletteButtonStyle lists many button styles.
    /// </summary>
    public enum PaletteButtonStyle { Inherit }

    /// <summary>
    /// Rounded is the only member and is 0, so an unset ColorStyle here reads as Rounded; in the
    /// toolkit the enum starts with Inherit, which palette values start at, and has many other
    /// colour styles.
    /// </summary>
    public enum PaletteColorStyle { Rounded }

    /// <summary>
    /// None (0) and the named combinations such as All are left out here, so an unset DrawBorders
    /// is 0 and matches no named member; the toolkit's palette values start at Inherit.
    /// </summary>
    [System.Flags]
    public enum PaletteDrawBorders { Top = 1, Bottom = 2, Left = 4, Right = 8, Inherit = 16 }

    /// <summary>
    /// Only Inherit here; the toolkit's enum also has effects such as Normal, Disabled and
    /// GrayScale.
    /// </summary>
    public enum PaletteImageEffect { Inherit }

    /// <summary>
    /// Only Inherit here; the toolkit's enum also has Stretch, Tile and the alignment styles.
    /// </summary>
    public enum PaletteImageStyle { Inherit }

    /// <summary>
    /// Center is the only member and is 0, so an unset TextH or TextV here reads as Center; the
    /// toolkit's enum has Inherit, Near, Center and Far, with palette values starting at Inherit.
    /// </summary>
    public enum PaletteRelativeAlign { Center }

    /// <summary>
    /// EllipsisCharacter is 0 here, so an unset Trim reads as EllipsisCharacter rather than
    /// Inherit; the toolkit's enum puts Inherit first and also has Hide, Character, Word,
    /// EllipsisWord and EllipsisPath.
    /// </summary>
    public enum PaletteTextTrim { EllipsisCharacter, Inherit }
}
