/*
 * Checks the AxFlpGrf host from the outside with xUnit, without ever creating the underlying
 * control. Three tests build an AxFlpGrfEventMulticaster around a chart and call its methods the
 * way the control raises events. They then compare what the chart's event subscribers saw, or
 * wrote back through ref arguments, with fixed expected values. One test confirms that members
 * used before the control exists throw InvalidActiveXStateException carrying the member name and
 * call kind. Another uses reflection to match each DispId-tagged property of AxFlpGrf against the
 * _DFlpGrf interface. No test shares state with another; each makes its own chart.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxFLPGRFLib;
using FLPGRFLib;
using Xunit;

public class AxFlpGrfTests
{
    /// <summary>
    /// Subscribes one handler to each event, then fires them all in a fixed order. Assert.Equal
    /// compares the list in order, so a handler that fires on the wrong event, fires twice or is
    /// skipped fails the test.
    /// </summary>
    [Fact]
    public void EachControlEventReachesItsOwnSubscribersWithTheValuesTheControlSent()
    {
        var chart = new AxFlpGrf();
        var seen = new List<string>();
        // s == chart checks that the sender handed to subscribers is the chart itself rather than
        // the multicaster; the expected text is "Click True".
        chart.ClickEvent += (s, e) => seen.Add($"Click {s == chart}");
        chart.DblClick += (s, e) => seen.Add($"DblClick {s == chart}");
        // cancelDisplay is read after the call. No handler changes it here, so the expected text
        // ends in False, the value of the cancel local.
        chart.Error += (s, e) => seen.Add($"Error {e.number} {e.description} {e.scode} {e.source} {e.helpFile} {e.helpContext} {e.cancelDisplay}");
        chart.KeyDownEvent += (s, e) => seen.Add($"KeyDown {e.keyCode} {e.shift}");
        chart.KeyPressEvent += (s, e) => seen.Add($"KeyPress {e.keyAscii}");
        chart.KeyUpEvent += (s, e) => seen.Add($"KeyUp {e.keyCode} {e.shift}");
        chart.MouseDownEvent += (s, e) => seen.Add($"MouseDown {e.button} {e.shift} {e.x} {e.y}");
        chart.MouseMoveEvent += (s, e) => seen.Add($"MouseMove {e.button} {e.shift} {e.x} {e.y}");
        chart.MouseUpEvent += (s, e) => seen.Add($"MouseUp {e.button} {e.shift} {e.x} {e.y}");
        // Interpolation formats doubles with the current culture, so expected text such as 0.5 and
        // 1.25 assumes '.' as the decimal separator.
        chart.MouseDrawPercent += (s, e) => seen.Add($"MouseDrawPercent {e.objectType} {e.x1} {e.y1} {e.x2} {e.y2}");
        chart.MouseDrawScale += (s, e) => seen.Add($"MouseDrawScale {e.objectType} {e.xLower} {e.xUpper} {e.y1Lower} {e.y1Upper} {e.y2Lower} {e.y2Upper}");
        chart.PassLabel += (s, e) => seen.Add($"PassLabel {e.source} {e.row} {e.column} {e.label}");
        chart.MouseDrawPoint += (s, e) => seen.Add($"MouseDrawPoint {e.objectType} {e.xAxisValue} {e.y1AxisValue} {e.y2AxisValue}");
        chart.GraphPercentComplete += (s, e) => seen.Add($"GraphPercentComplete {e.percent}");
        chart.TooltipOnObject += (s, e) => seen.Add($"TooltipOnObject {e.graphSource} {e.objectType} {e.objectNumber} {e.objectRef} {e.tooltipText}");
        chart.TooltipOnData += (s, e) => seen.Add($"TooltipOnData {e.graphSource} {e.dataClass} {e.dataColumn} {e.dataRow} {e.tooltipText}");
        chart.FoundData += (s, e) => seen.Add($"FoundData {e.dataSource} {e.dataClass} {e.dataColumn} {e.dataRow} {e.button}");
        chart.FoundObject += (s, e) => seen.Add($"FoundObject {e.objectSource} {e.objectClass} {e.objectNumber} {e.objectRef} {e.button}");
        chart.MouseMoveData += (s, e) => seen.Add($"MouseMoveData {e.dataClass} {e.dataColumn} {e.dataRow} {e.xScaleStart} {e.y1ScaleStart} {e.y2ScaleStart} {e.xScaleEnd} {e.y1ScaleEnd} {e.y2ScaleEnd}");
        chart.OLEDragDrop += (s, e) => seen.Add($"OLEDragDrop {e.data} {e.effect} {e.button} {e.shift} {e.x} {e.y} {e.@class} {e.row_or_Number} {e.column_or_Axis}");
        chart.OLEDragOver += (s, e) => seen.Add($"OLEDragOver {e.data} {e.effect} {e.button} {e.shift} {e.x} {e.y} {e.state}");

        // Each call on control below must land only on the chart event of the same kind, carrying
        // exactly the arguments given.
        var control = new AxFlpGrfEventMulticaster(chart);
        // key, ascii and up are locals because KeyDown, KeyPress and KeyUp take them by ref. 65,
        // 97 and 66 appear unchanged in the expected text because no handler in this test writes
        // to them.
        short key = 65, ascii = 97, up = 66;
        string description = "bad value";
        bool cancel = false;
        control.Click();
        control.DblClick();
        control.Error(380, ref description, 7, "chart", "help.chm", 9, ref cancel);
        control.KeyDown(ref key, 1);
        control.KeyPress(ref ascii);
        control.KeyUp(ref up, 2);
        control.MouseDown(1, 2, 3, 4);
        control.MouseMove(5, 6, 7, 8);
        control.MouseUp(9, 10, 11, 12);
        control.MouseDrawPercent(1, 0.5, 1.5, 2.5, 3.5);
        control.MouseDrawScale(2, 1, 2, 3, 4, 5, 6);
        control.PassLabel(3, 40, 41, "label");
        control.MouseDrawPoint(4, 1.25, 2.25, 3.25);
        control.GraphPercentComplete(55);
        control.TooltipOnObject(1, 2, 3, 4, "object tip");
        control.TooltipOnData(5, 6, 7, 800, "data tip");
        control.FoundData(1, 2, 3, 400, 5);
        control.FoundObject(6, 7, 8, 9, 10);
        // Values such as 300, 400, 700 and 800 stand out from their neighbours, so a swapped or
        // shifted argument shows up as a misplaced number in the expected string.
        control.MouseMoveData(1, 2, 300, 4, 5, 6, 7, 8, 9);
        control.OLEDragDrop("dropped", 1, 2, 3, 4, 5, 6, 700, 8);
        control.OLEDragOver("dragged", 9, 8, 7, 6, 5, 4);

        Assert.Equal(new[]
        {
            "Click True", "DblClick True", "Error 380 bad value 7 chart help.chm 9 False",
            "KeyDown 65 1", "KeyPress 97", "KeyUp 66 2",
            "MouseDown 1 2 3 4", "MouseMove 5 6 7 8", "MouseUp 9 10 11 12",
            "MouseDrawPercent 1 0.5 1.5 2.5 3.5", "MouseDrawScale 2 1 2 3 4 5 6", "PassLabel 3 40 41 label",
            "MouseDrawPoint 4 1.25 2.25 3.25", "GraphPercentComplete 55",
            "TooltipOnObject 1 2 3 4 object tip", "TooltipOnData 5 6 7 800 data tip",
            "FoundData 1 2 3 400 5", "FoundObject 6 7 8 9 10", "MouseMoveData 1 2 300 4 5 6 7 8 9",
            "OLEDragDrop dropped 1 2 3 4 5 6 700 8", "OLEDragOver dragged 9 8 7 6 5 4",
        }, seen);
    }

    /// <summary>
    /// Each handler writes into its event arguments, and the test then reads the ref locals to
    /// prove the changes reached the caller. key 65 becomes 0, ascii 97 becomes 65, up 66 becomes
    /// 13, description becomes "handled" and cancel becomes true.
    /// </summary>
    [Fact]
    public void HandlerChangesToKeysAndErrorsGoBackToTheControl()
    {
        var chart = new AxFlpGrf();
        chart.KeyDownEvent += (s, e) => e.keyCode = 0;
        chart.KeyPressEvent += (s, e) => e.keyAscii = 65;
        chart.KeyUpEvent += (s, e) => e.keyCode = 13;
        chart.Error += (s, e) => { e.description = "handled"; e.cancelDisplay = true; };
        var control = new AxFlpGrfEventMulticaster(chart);
        short key = 65, ascii = 97, up = 66;
        string description = "bad value";
        bool cancel = false;

        control.KeyDown(ref key, 0);
        control.KeyPress(ref ascii);
        control.KeyUp(ref up, 0);
        control.Error(380, ref description, 0, "chart", "", 0, ref cancel);

        // The values are boxed into object arrays so one assertion covers shorts, a string and a
        // bool. The (short) casts are needed because a boxed int 0 does not equal a boxed short 0.
        Assert.Equal(new object[] { (short)0, (short)65, (short)13, "handled", true }, new object[] { key, ascii, up, description, cancel });
    }

    /// <summary>
    /// Adds and then removes the same handler, so the event ends with no subscribers. Raising
    /// events must then neither call it (calls stays 0) nor alter any ref value.
    /// </summary>
    [Fact]
    public void WithoutSubscribersNothingIsCalledAndTheControlKeepsItsValues()
    {
        var chart = new AxFlpGrf();
        int calls = 0;
        // The handler is held in a variable because -= must receive the delegate that was added. A
        // second lambda written the same way would not compare equal and would not be removed.
        AxFLPGRFLib._DFlpGrfEvents_KeyDownEventHandler handler = (s, e) => { calls++; e.keyCode = 0; };
        chart.KeyDownEvent += handler;
        chart.KeyDownEvent -= handler;
        var control = new AxFlpGrfEventMulticaster(chart);
        short key = 65, ascii = 97;
        string description = "bad value";
        bool cancel = false;

        control.Click();
        control.KeyDown(ref key, 0);
        control.KeyPress(ref ascii);
        control.Error(380, ref description, 0, "chart", "", 0, ref cancel);

        Assert.Equal(0, calls);
        Assert.Equal(new object[] { (short)65, (short)97, "bad value", false }, new object[] { key, ascii, description, cancel });
    }

    /// <summary>
    /// The chart is never placed on a form or created here, so its control does not exist and every
    /// access below must throw.
    /// </summary>
    [Fact]
    public void CallsBeforeTheControlExistsNameTheMemberAndTheKindOfCall()
    {
        var chart = new AxFlpGrf();

        var get = Assert.Throws<AxHost.InvalidActiveXStateException>(() => chart.GraphTitle);
        var set = Assert.Throws<AxHost.InvalidActiveXStateException>(() => chart.AxisGridColor = Color.Red);
        // get_DataColor is a method, so its kind is MethodInvoke even though its name reads like a
        // property getter.
        var call = Assert.Throws<AxHost.InvalidActiveXStateException>(() => chart.get_DataColor(1, 2));

        // The exceptions are compared through ToString because Exception does not override Equals.
        // ToString includes the type and message, which carry the member name and the invoke kind.
        Assert.Equal(new AxHost.InvalidActiveXStateException("GraphTitle", AxHost.ActiveXInvokeKind.PropertyGet).ToString(), get.ToString());
        Assert.Equal(new AxHost.InvalidActiveXStateException("AxisGridColor", AxHost.ActiveXInvokeKind.PropertySet).ToString(), set.ToString());
        Assert.Equal(new AxHost.InvalidActiveXStateException("get_DataColor", AxHost.ActiveXInvokeKind.MethodInvoke).ToString(), call.ToString());
    }

    /// <summary>
    /// Reflects over the properties declared directly on AxFlpGrf that carry DispId. Each must have
    /// a _DFlpGrf property with the same name, DispId value and type.
    /// </summary>
    [Fact]
    public void EveryWrappedPropertyUsesTheInterfacePropertyWithTheSameDispIdAndType()
    {
        var wrapped = typeof(AxFlpGrf).GetProperties(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly)
            .Where(p => p.GetCustomAttribute<DispIdAttribute>() != null).ToList();

        foreach (var property in wrapped)
        {
            var declared = typeof(_DFlpGrf).GetProperty(property.Name);
            // The message is the property name, so a missing interface property is reported by
            // name instead of as a NullReferenceException on the next line.
            Assert.True(declared != null, property.Name);
            Assert.Equal((property.Name, property.GetCustomAttribute<DispIdAttribute>().Value), (declared.Name, declared.GetCustomAttribute<DispIdAttribute>().Value));
            // A Color property is matched against a uint interface property; every other type must
            // be identical. The name sits in each tuple so a failing comparison shows which
            // property broke.
            Assert.Equal((property.Name, property.PropertyType == typeof(Color) ? typeof(uint) : property.PropertyType), (declared.Name, declared.PropertyType));
        }
        // Pins the number of DispId properties at 73. Adding or dropping one, or losing its DispId
        // attribute, fails here even when the loop passes.
        Assert.Equal(73, wrapped.Count);
    }
}
