/*
 * Tests the AxSkinner wrapper two ways. The first test drives every __Skinner sink method as the
 * control would. It asserts that each call raised its event with the passed values, and that what
 * handlers wrote to their event args came back through the ref arguments. The second test asserts
 * that a skinner with no control behind it throws.
 */
using System.Collections.Generic;
using System.Windows.Forms;
using Axvbskpro;
using Xunit;

namespace Axvbskpro.Tests
{
    public class AxSkinnerTests
    {
        [Fact]
        public void ControlsCallsRaiseTheEventsAndHandlersAnswerThroughTheRefArguments()
        {
            var skinner = new AxSkinner();
            // Typed as the sink interface so the calls below take the same __Skinner path as the
            // control's events.
            vbskpro.__Skinner sink = new AxSkinnerEventMulticaster(skinner);
            var raised = new List<string>();
            // Each handler logs the values it received, then overwrites one field, so the asserts
            // can tell incoming values from returned ones.
            skinner.HelpButtonClick += (s, e) => { Assert.Same(skinner, s); raised.Add("Help " + e.formName); e.formName = "h"; };
            skinner.CustomButtonClick += (s, e) => { raised.Add("Custom " + e.formName); e.formName = "c"; };
            skinner.ChangeSkinDialogHelpClick += (s, e) => { raised.Add("DialogHelp " + e.formName); e.formName = "d"; };
            skinner.MinToBarStateChange += (s, e) => { raised.Add("MinToBar " + e.formName + e.minimizedToBarState); e.minimizedToBarState = false; };
            skinner.AlwaysOnTopStateChange += (s, e) => { raised.Add("OnTop " + e.formName + e.alwaysOnTopState); e.alwaysOnTopState = false; };
            skinner.BeforeShowChangeSkinDialog += (s, e) => { raised.Add("Before " + e.formName); e.formName = "b"; };
            skinner.AfterShowChangeSkinDialog += (s, e) => { raised.Add("After " + e.formName + e.skinWasChanged); e.skinWasChanged = false; };
            var other = new object();
            skinner.AnyFormLoad += (s, e) => { raised.Add("Load " + e.formName); e.formObject = other; };
            skinner.AnyFormUnLoad += (s, e) => { raised.Add("UnLoad " + e.formName); e.formObject = null; };
            skinner.EnableChange += (s, e) => { raised.Add("Enable " + e.skinIsEnabled); e.skinIsEnabled = false; };

            // Every argument starts at "F" or true, unlike anything the handlers write back.
            string help = "F", custom = "F", dialogHelp = "F", before = "F";
            string min = "F", top = "F", after = "F", load = "F", unload = "F";
            bool minimized = true, onTop = true, changed = true, enabled = true;
            object form = new object(), unloaded = new object();
            // The Skinner arguments go in as null; no handler reads them.
            vbskpro.Skinner none = null;
            sink.HelpButtonClick(ref help);
            sink.CustomButtonClick(ref custom);
            sink.ChangeSkinDialogHelpClick(ref dialogHelp);
            sink.MinToBarStateChange(ref min, ref minimized);
            sink.AlwaysOnTopStateChange(ref top, ref onTop);
            sink.BeforeShowChangeSkinDialog(ref before);
            sink.AfterShowChangeSkinDialog(ref after, ref changed, ref none);
            sink.AnyFormLoad(ref load, ref form, ref none);
            sink.AnyFormUnLoad(ref unload, ref unloaded, ref none);
            sink.EnableChange(ref enabled);

            // One entry per call, in call order, so each sink call raised exactly one event.
            Assert.Equal(new[] { "Help F", "Custom F", "DialogHelp F", "MinToBar FTrue", "OnTop FTrue", "Before F",
                "After FTrue", "Load F", "UnLoad F", "Enable True" }, raised);
            Assert.Equal(new[] { "h", "c", "d", "b" }, new[] { help, custom, dialogHelp, before });
            // All four flags started true, so false here means every bool write-back arrived.
            Assert.False(minimized || onTop || changed || enabled);
            // Load swapped the form for another object and UnLoad set it to null, so both object
            // write-backs are checked.
            Assert.Same(other, form);
            Assert.Null(unloaded);
        }

        [Fact]
        public void WithoutAControlPropertiesAndMethodsThrowInvalidActiveXState()
        {
            // Constructed but never sited or created, so no ActiveX control exists behind it.
            var skinner = new AxSkinner();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => skinner.MinButton);
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => skinner.ShowChangeSkinDialog());
        }
    }
}
