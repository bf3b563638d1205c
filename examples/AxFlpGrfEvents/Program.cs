// Example of the AxFlpGrf library: a caller creates the control and subscribes to its events,
// then this program plays the chart control's side through AxFlpGrfEventMulticaster, as the
// control does once it is connected, and prints what each handler received and what went back.
// Usage: AxFlpGrfEvents <keyCode> <x> <y> <errorNumber> <errorDescription>
using System;
using System.Windows.Forms;
using AxFLPGRFLib;

static class Program
{
    [STAThread]
    static void Main(string[] args)
    {
        if (args.Length != 5)
        {
            Console.WriteLine("Usage: AxFlpGrfEvents <keyCode> <x> <y> <errorNumber> <errorDescription>");
            return;
        }
        short keyCode = short.Parse(args[0]);
        int x = int.Parse(args[1]), y = int.Parse(args[2]);
        short errorNumber = short.Parse(args[3]);
        string description = args[4];
        bool cancelDisplay = false;

        var chart = new AxFlpGrf();
        chart.ClickEvent += (sender, e) => Console.WriteLine("ClickEvent");
        chart.MouseDownEvent += (sender, e) => Console.WriteLine($"MouseDownEvent: button={e.button} shift={e.shift} x={e.x} y={e.y}");
        chart.KeyDownEvent += (sender, e) =>
        {
            Console.WriteLine($"KeyDownEvent: keyCode={e.keyCode} shift={e.shift}; the handler clears keyCode");
            e.keyCode = 0;
        };
        chart.Error += (sender, e) =>
        {
            Console.WriteLine($"Error: number={e.number} description={e.description}; the handler sets cancelDisplay");
            e.cancelDisplay = true;
        };

        var control = new AxFlpGrfEventMulticaster(chart);
        control.Click();
        control.MouseDown(1, 0, x, y);
        control.KeyDown(ref keyCode, 0);
        Console.WriteLine($"back to the control: keyCode={keyCode}");
        control.Error(errorNumber, ref description, 0, "chart", "", 0, ref cancelDisplay);
        Console.WriteLine($"back to the control: description={description} cancelDisplay={cancelDisplay}");

        try
        {
            Console.WriteLine(chart.GraphTitle);
        }
        catch (AxHost.InvalidActiveXStateException ex)
        {
            Console.WriteLine($"reading GraphTitle while no control exists: {ex}");
        }
    }
}
