using System;
using System.Drawing;
using System.Net.Http;
using System.Windows.Forms;
using System.Net.Http.Headers;
using Newtonsoft.Json;

namespace Tools
{
    public partial class FrmSendSMS : AccWin.AccTools.BaseFormKryp
    {

        //this method overcomes the OutOfMemoryException (windows error) when
        //InitializeComponents of design form is invoked in method LoadFormDesign
        private void InitializeContextMenuAndControlStyles()
        {
            // Only the short-text trim of the checked-at-rest button state is set here. Inherit
            // hands the trim mode for checked buttons at rest to a level above, such as the
            // ButtonStandalone StateCommon block further down.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StateCheckedPressed
            // 
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Each button state below repeats the same eight assignments: back image style, border
            // sides, border image style, content image effect, and image style plus trim for both
            // long and short text. Because the set is identical across states, no single state
            // differs from the others in these properties.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // With Image.Effect at Inherit, a pressed checked button draws its content image with
            // whatever effect the fallback chain supplies, rather than with an effect fixed for
            // this state alone.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // LongText and ShortText are the two text parts of a Krypton content area, and each
            // has its own image style and trim. Both are set to Inherit here, so each text part
            // defers separately.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedPressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StateCheckedTracking
            //
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StateCheckedTracking covers a checked button while the pointer is over it. With
            // DrawBorders at Inherit, the border sides shown on hover come from the level this
            // state falls back to, not from a hover-specific choice.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Worked case: a checked button under the pointer has Image.Effect at Inherit both
            // here and in the StateCommon block below. Neither button-level entry supplies an
            // effect, so the button takes it from the level beyond StateCommon.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StateCommon
            //
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ButtonStandalone.StateCommon is the entry the other ButtonStandalone states fall
            // back to when they are left at Inherit. Every property it receives here is also
            // Inherit, so resolution passes straight through it.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Changing any value in this StateCommon block to something other than Inherit would
            // restyle, in one edit, every ButtonStandalone state that keeps the same property at
            // Inherit.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCommon.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StateDisabled
            //
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StateDisabled applies when the button is not enabled. With these entries at Inherit,
            // the disabled look is decided further up the chain rather than by a value chosen in
            // this method.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // No image effect is forced on disabled buttons here. The effect, like the rest of
            // this block, is whatever the fallback chain yields.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateDisabled.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StateNormal
            //
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StateNormal is the unchecked button at rest. Its borders, image effect and text
            // settings come from higher palette levels, because all eight entries are Inherit.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Long-text trim again stays at Inherit, so long text on an unchecked resting button
            // is shortened, or not, exactly as the level above specifies.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StatePressed
            //
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StatePressed is the unchecked button while it is being pressed. The same
            // eight-property pattern repeats, so the pressed look follows the inherited settings.
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Pressed-state trimming stays at Inherit like the rest, so any difference in trim
            // when the button is clicked would have to come from a level above.
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StatePressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ButtonStandalone.StateTracking
            //
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StateTracking is the unchecked button under the pointer, the hover counterpart of
            // StateCheckedTracking above. It closes the ButtonStandalone group with the same eight
            // assignments.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Long-text trimming on hover follows the pattern of every other button state in this
            // block: it is deferred to the fallback chain.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // Common
            //
            this.BasePalette.Common.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Common.StateCommon is the palette-wide fallback, and unlike nearly everything else
            // here it sets real values. The four flags are combined with bitwise OR: Top|Bottom
            // gives two sides, and adding Right and Left gives all four, so every element
            // resolving borders from here draws a full border. Dropping Left would leave left
            // edges undrawn. The outer cast keeps the combined value typed as PaletteDrawBorders.
            this.BasePalette.Common.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom)
                        | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right)
                        | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left)));
            // The border image style stays Inherit even though the border sides above are
            // explicit. Sides and image style are independent properties, so setting one leaves
            // the other deferred.
            this.BasePalette.Common.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateCommon.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            // Long text gets a 12-point regular font. With GraphicsUnit.Point, 12 points at 96 DPI
            // is about 16 pixels (12 × 96 ÷ 72). The final byte argument is the GDI character set
            // requested for the font.
            this.BasePalette.Common.StateCommon.Content.LongText.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.BasePalette.Common.StateCommon.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateCommon.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Short text has two colours, Navy as Color1 and Maroon as Color2. Whether both appear
            // depends on the ColorStyle set two lines down.
            this.BasePalette.Common.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Navy;
            this.BasePalette.Common.StateCommon.Content.ShortText.Color2 = System.Drawing.Color.Maroon;
            // Rounded is a two-colour style, so both Color1 and Color2 above take part in drawing
            // the short text. A Solid style would use only Color1, Navy.
            this.BasePalette.Common.StateCommon.Content.ShortText.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Rounded;
            // Short text uses a bold 12-point font, the same nominal size as the long text but
            // heavier. Its character-set byte is 178 rather than the 0 passed for long text, so
            // the two text parts request different GDI character sets.
            this.BasePalette.Common.StateCommon.Content.ShortText.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.BasePalette.Common.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Centring on both axes places short text in the middle of its content area. When the
            // text is trimmed by the setting below, the shortened text still sits centred.
            this.BasePalette.Common.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center;
            this.BasePalette.Common.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center;
            // EllipsisCharacter cuts text that does not fit at a character boundary and ends it
            // with an ellipsis. For example, a label twice as wide as its space shows only its
            // leading characters followed by the ellipsis.
            this.BasePalette.Common.StateCommon.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.EllipsisCharacter;
            //
            // Common.StateDisabled
            //
            this.BasePalette.Common.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Common.StateDisabled leaves every entry at Inherit, so disabled elements take these
            // values from the level they inherit from. For Common, that is the StateCommon block
            // above with its four-sided border and explicit fonts.
            this.BasePalette.Common.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.Common.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateDisabled.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.Common.StateDisabled.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateDisabled.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.Common.StateDisabled.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateDisabled.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // Common.StateOthers
            //
            this.BasePalette.Common.StateOthers.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StateOthers is Common's entry for the remaining states. Because all its entries are
            // Inherit, it also defers to Common.StateCommon, so the explicit fonts and colours
            // there reach those states as well.
            this.BasePalette.Common.StateOthers.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.Common.StateOthers.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateOthers.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.Common.StateOthers.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateOthers.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.Common.StateOthers.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.Common.StateOthers.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ContextMenu.StateChecked
            //
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Context-menu entries begin here with the item image area of a checked menu item. Its
            // back, border sides and border image style are left to the fallback chain.
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
#pragma warning disable CS0618 // Type or member is obsolete
            //8/4/2020
            //https://github.com/ComponentFactory/Krypton/issues/281
            //https://github.com/ComponentFactory/Krypton/issues/305
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            // Between the CS0618 disable and restore, the compiler does not report uses of members
            // marked obsolete, so these ItemImage content settings compile without those warnings.
            // After the restore below, such warnings are reported again.
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateChecked.ItemImage.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
#pragma warning restore CS0618 // Type or member is obsolete
            //
            // ContextMenu.StateCommon
            //
            this.BasePalette.ContextMenu.StateCommon.ControlInner.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ContextMenu.StateCommon is the fallback for the context-menu states. ControlInner
            // and ControlOuter each receive the same three Inherit settings: back image style,
            // border sides and border image style.
            this.BasePalette.ContextMenu.StateCommon.ControlInner.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ControlInner.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // The outer settings mirror the inner ones, so neither part of the menu's control
            // background takes a value of its own from this method.
            this.BasePalette.ContextMenu.StateCommon.ControlOuter.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ControlOuter.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ControlOuter.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Heading receives both the back and border triple and five content settings, because,
            // unlike the two control parts above, it has a Content part with image and text
            // properties.
            this.BasePalette.ContextMenu.StateCommon.Heading.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Heading.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
#pragma warning disable CS0618 // Type or member is obsolete
            //
            // BasePalette.ContextMenu.StateCommon.ItemHighlight
            //
            this.BasePalette.ContextMenu.StateCommon.ItemHighlight.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // The ItemHighlight lines sit inside their own CS0618 pair, so the warning suppression
            // covers just these three assignments and ends at the restore that follows them.
            this.BasePalette.ContextMenu.StateCommon.ItemHighlight.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemHighlight.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
#pragma warning restore CS0618 // Type or member is obsolete
            //
            // BasePalette.ContextMenu.StateCommon.ItemImage
            //
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ItemImage under StateCommon receives the same back and border triple as the checked
            // state did earlier. Because the checked state is also Inherit, a checked item's image
            // area resolves through this block and beyond.
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
#pragma warning disable CS0618 // Type or member is obsolete
            //8/4/2020
            //https://github.com/ComponentFactory/Krypton/issues/281
            //https://github.com/ComponentFactory/Krypton/issues/305
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            // These content settings mirror the checked-state block earlier. Checked and unchecked
            // item images therefore share one resolved image effect, image style and trim unless a
            // level above separates them.
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemImage.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
#pragma warning restore CS0618 // Type or member is obsolete
            //
            // BasePalette.ContextMenu.StateCommon.ItemImageColumn
            //
            this.BasePalette.ContextMenu.StateCommon.ItemImageColumn.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ItemImageColumn has only its back and border entries assigned here, so three lines
            // cover it.
            this.BasePalette.ContextMenu.StateCommon.ItemImageColumn.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemImageColumn.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
#pragma warning disable CS0618 // Type or member is obsolete
            this.BasePalette.ContextMenu.StateCommon.ItemShortcutText.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemShortcutText.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemShortcutText.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemShortcutText.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemShortcutText.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
#pragma warning restore CS0618 // Type or member is obsolete
            //
            // BasePalette.ContextMenu.StateCommon.ItemSplit
            //
            this.BasePalette.ContextMenu.StateCommon.ItemSplit.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemSplit.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemSplit.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
#pragma warning disable CS0618 // Type or member is obsolete
            this.BasePalette.ContextMenu.StateCommon.ItemTextAlternate.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextAlternate.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextAlternate.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextAlternate.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextAlternate.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // ItemTextStandard follows the same shape. Together, the two text blocks make ten
            // assignments before the restore line.
            this.BasePalette.ContextMenu.StateCommon.ItemTextStandard.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextStandard.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextStandard.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextStandard.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.ItemTextStandard.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
#pragma warning restore CS0618 // Type or member is obsolete
            // Separator settings come after the restore, outside any suppression. They use the
            // same three-property back and border pattern as the other menu parts that have no
            // text.
            this.BasePalette.ContextMenu.StateCommon.Separator.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Separator.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateCommon.Separator.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ContextMenu.StateDisabled
            //
#pragma warning disable CS0618 // Type or member is obsolete

            this.BasePalette.ContextMenu.StateDisabled.ItemHighlight.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // The disable opened just above has no restore anywhere after it in this file, so from
            // here to the end CS0618 warnings stay silenced. ContextMenu.StateDisabled then
            // mirrors the StateCommon menu entries item by item, with Inherit throughout.
            this.BasePalette.ContextMenu.StateDisabled.ItemHighlight.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemHighlight.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemImage.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Disabled shortcut text, like every disabled menu part here, defers its image effect,
            // image style and trim. Any dimmed look for disabled items comes from the fallback
            // chain rather than from this method.
            this.BasePalette.ContextMenu.StateDisabled.ItemShortcutText.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemShortcutText.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemShortcutText.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemShortcutText.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemShortcutText.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemSplit.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemSplit.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemSplit.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // The alternate and standard text blocks for the disabled state repeat the ten
            // StateCommon assignments. Disabled item text therefore defers to the same levels,
            // which are Inherit in turn.
            this.BasePalette.ContextMenu.StateDisabled.ItemTextAlternate.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextAlternate.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextAlternate.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextAlternate.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextAlternate.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextStandard.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextStandard.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextStandard.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextStandard.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateDisabled.ItemTextStandard.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ContextMenu.StateHighlight
            //
            this.BasePalette.ContextMenu.StateHighlight.ItemHighlight.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // StateHighlight assigns only ItemHighlight and ItemSplit, giving each the Inherit
            // triple for back image style, border sides and border image style.
            this.BasePalette.ContextMenu.StateHighlight.ItemHighlight.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateHighlight.ItemHighlight.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateHighlight.ItemSplit.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateHighlight.ItemSplit.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateHighlight.ItemSplit.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ContextMenu.StateNormal
            //
            this.BasePalette.ContextMenu.StateNormal.ItemHighlight.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ContextMenu.StateNormal repeats the full disabled-state list, from item highlight
            // through standard text, so normal and disabled menu entries are configured
            // identically in this method.
            this.BasePalette.ContextMenu.StateNormal.ItemHighlight.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemHighlight.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemImage.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Shortcut text in the normal state again sets Image.Effect directly on
            // ItemShortcutText, matching the path used in StateCommon and StateDisabled.
            this.BasePalette.ContextMenu.StateNormal.ItemShortcutText.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemShortcutText.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemShortcutText.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemShortcutText.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemShortcutText.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemSplit.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemSplit.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemSplit.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextAlternate.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextAlternate.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextAlternate.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextAlternate.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextAlternate.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Standard item text closes the context-menu section. Across StateCommon,
            // StateDisabled and StateNormal, every menu text entry assigned here has its image
            // effect, image style and trim deferred.
            this.BasePalette.ContextMenu.StateNormal.ItemTextStandard.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextStandard.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextStandard.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextStandard.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ContextMenu.StateNormal.ItemTextStandard.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            //
            // ControlStyles.ControlAlternate
            //
            this.BasePalette.ControlStyles.ControlAlternate.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlStyles entries take only back and border settings, three per state across
            // StateCommon, StateDisabled and StateNormal, so each control style below costs nine
            // assignments.
            this.BasePalette.ControlStyles.ControlAlternate.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlAlternate.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ControlStyles.ControlClient
            //
            this.BasePalette.ControlStyles.ControlClient.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlClient follows the same nine-assignment pattern. It is also the back style
            // the grid is given further down, so its resolved background is what the grid draws.
            this.BasePalette.ControlStyles.ControlClient.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlClient.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ControlStyles.ControlCommon
            //
            this.BasePalette.ControlStyles.ControlCommon.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlCommon receives the same nine Inherit values as its neighbours, one triple
            // each for its common, disabled and normal states.
            this.BasePalette.ControlStyles.ControlCommon.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlCommon.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ControlStyles.ControlCustom1
            //
            this.BasePalette.ControlStyles.ControlCustom1.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlCustom1 is configured like the built-in control styles, so any control
            // pointed at it resolves everything from the inherited defaults until a value here
            // changes.
            this.BasePalette.ControlStyles.ControlCustom1.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlCustom1.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ControlStyles.ControlRibbon
            //
            this.BasePalette.ControlStyles.ControlRibbon.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlRibbon follows the same StateCommon, StateDisabled and StateNormal order as
            // the others. The order does not affect the result, because each line writes a
            // separate property.
            this.BasePalette.ControlStyles.ControlRibbon.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlRibbon.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ControlStyles.ControlRibbonAppMenu
            //
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlRibbonAppMenu receives the identical nine Inherit assignments across its
            // three states.
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlRibbonAppMenu.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // ControlStyles.ControlToolTip
            //
            this.BasePalette.ControlStyles.ControlToolTip.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // ControlToolTip completes the control styles. Seven styles at nine assignments each
            // gives 63 lines in this section.
            this.BasePalette.ControlStyles.ControlToolTip.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ControlStyles.ControlToolTip.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // FormStyles.FormCommon
            //
            this.BasePalette.FormStyles.FormCommon.StateActive.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Form styles use StateActive and StateInactive, for a window that is or is not the
            // active one, alongside StateCommon. Each state gets the back and border triple.
            this.BasePalette.FormStyles.FormCommon.StateActive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormCommon.StateActive.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // FormCommon's StateCommon sits between the active and inactive entries here. Because
            // each line writes its own property, this position has no effect on the outcome.
            this.BasePalette.FormStyles.FormCommon.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormCommon.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormCommon.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Inactive forms defer the same way as active ones, so switching which window is
            // active changes nothing that this method sets.
            this.BasePalette.FormStyles.FormCommon.StateInactive.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormCommon.StateInactive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormCommon.StateInactive.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // FormStyles.FormCustom1**
            //
            this.BasePalette.FormStyles.FormCustom1.StateActive.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // FormCustom1 repeats the FormCommon pattern: nine Inherit values over its active,
            // common and inactive states.
            this.BasePalette.FormStyles.FormCustom1.StateActive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateActive.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateInactive.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateInactive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormCustom1.StateInactive.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // FormStyles.FormMain
            //
            this.BasePalette.FormStyles.FormMain.StateActive.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // FormMain follows identically. The three form styles together account for 27
            // assignments.
            this.BasePalette.FormStyles.FormMain.StateActive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormMain.StateActive.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormMain.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormMain.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormMain.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormMain.StateInactive.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.FormStyles.FormMain.StateInactive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.FormStyles.FormMain.StateInactive.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //
            // GridStyles.GridCommon
            //
            this.BasePalette.GridStyles.GridCommon.StateCommon.Background.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // value = 40 ==> fix  problem with tahePoints_CellPainting and rowHeadersWAndHcolHeadersW_CellPainting 
            this.BasePalette.GridStyles.GridCommon.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient; //8/4/2020 
            // The BackStyle just above points the grid background at the ControlClient style,
            // whose entries earlier are all Inherit. The data-cell back and border settings then
            // follow the usual Inherit pattern.
            this.BasePalette.GridStyles.GridCommon.StateCommon.DataCell.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.DataCell.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.DataCell.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            //https://github.com/ComponentFactory/Krypton/issues/305
            //https://github.com/ComponentFactory/Krypton/issues/281
            this.BasePalette.GridStyles.GridCommon.StateCommon.DataCell.Content.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // Grid content entries differ in shape from menu ones. DataCell.Content takes
            // ImageStyle and Trim directly, with no separate Image.Effect or LongText and
            // ShortText parts in these assignments.
            this.BasePalette.GridStyles.GridCommon.StateCommon.DataCell.Content.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Column headers receive the same five settings as data cells: the back and border
            // triple plus content image style and trim.
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderColumn.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderColumn.Content.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderColumn.Content.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Row headers follow with the same five settings. This completes StateCommon's data
            // cell, column header and row header set of fifteen lines after the background
            // entries.
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderRow.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderRow.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderRow.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderRow.Content.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateCommon.HeaderRow.Content.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // GridCommon.StateDisabled repeats StateCommon's layout: the background image style
            // first, then five settings each for data cells, column headers and row headers,
            // sixteen lines in all.
            this.BasePalette.GridStyles.GridCommon.StateDisabled.Background.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.DataCell.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.DataCell.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.DataCell.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.DataCell.Content.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.DataCell.Content.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderColumn.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderColumn.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderColumn.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderColumn.Content.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderColumn.Content.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderRow.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderRow.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderRow.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderRow.Content.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateDisabled.HeaderRow.Content.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // StateNormal for the grid begins the same way, with the background image style
            // followed by the data-cell back settings.
            this.BasePalette.GridStyles.GridCommon.StateNormal.Background.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateNormal.DataCell.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.GridStyles.GridCommon.StateNormal.DataCell.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            // The normal-state data-cell border image style is the method's final assignment.
            // After it the method returns, having written properties only, with no value read or
            // checked along the way.
            this.BasePalette.GridStyles.GridCommon.StateNormal.DataCell.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
        }

    }
}
