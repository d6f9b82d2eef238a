/*
 * Builds a two-row formula table and one sensor with an AG threshold of 100. It then handles each
 * command-line argument in order: the parsed number picks the formula row, ApplyValue turns the
 * reading into a value and display text, and the value sets the AG alarm. The lock state is
 * carried over from the previous argument, because CalculateStateLock gets the current
 * LockControlState1 back as its old state. A fixed sample order with one address and a contact
 * email is printed at the end.
 */
using System;
using System.Collections.Generic;
using DatabaseEntity.dbKSP3;
using DTO;
using DTO.Enums;
using DTO.Implements;
using DTO.ModelHelpers;

// Reads each reading given on the command line through a detector's formula table, then works out
// the AG alarm and lock state of one sensor, carried from one reading to the next.
var formulas = new List<DetectorFormulaConfigEntity>
{
    new DetectorFormulaConfigEntity { FromValue = 0, ToValue = 100, FormulaType = (int) EnumFormulaType.Formula, ChartType = (int) EnumChartType.Default, FormulaOfValue = "f*2+1" },
    new DetectorFormulaConfigEntity { FromValue = 101, ToValue = 200, FormulaType = (int) EnumFormulaType.Label, FormulaOfValue = "Over range" }
};
var sensor = new SensorConfig
{
    Name = "S1", AG = 100, SwitchingOffType = EnumSwitchingOffType.UW2, SwitchingOffControl = EnumSwitchingOffControl.Control
};
Console.WriteLine($"Sensor {sensor.Name}: AG alarm from {sensor.AG} on the formula value");

foreach (var reading in args)
{
    // A reading outside 0 to 200 finds no row, and ApplyValue refuses a null row, so "250" prints
    // "can't be read". "150" falls in the Label row, which gives no value and the text "Over
    // range".
    var formula = DetectorFormulaHelper.GetFormula(formulas, double.TryParse(reading, out var number) ? number : (double?) null);
    if (!DetectorFormulaHelper.ApplyValue(reading, formula, out var value, out var rawValue))
    {
        Console.WriteLine($"{reading}: can't be read");
        continue;
    }

    sensor.Value = value;
    sensor.RawValue = rawValue;
    // With a rising AG check the alarm starts when the value reaches the threshold. For example,
    // "50" gives 50*2+1 = 101, which is at least 100, so the state is OnlyOverMe. A Label reading
    // has no value and gives NoAlarm.
    sensor.AG_Alarm = MeasureDataHelper.CalculateState(eAlarmType.AG, sensor.Value, sensor.AG, null, false);
    // With UW2 and Control, the arguments "50 10" give Lock and then Unlock. A first reading with
    // no alarm gives None.
    sensor.LockControlState1 = MeasureDataHelper.CalculateStateLock(sensor.AG_Alarm, sensor.SwitchingOffType.Value,
        sensor.SwitchingOffControl.Value, sensor.LockControlState1);
    Console.WriteLine($"{reading}: {DeviceHelper.GetDisplayValue(sensor)}, AG {sensor.AG_Alarm}, lock {sensor.LockControlState1}");
}

var pedido = new Pedido { cod = 1, total = 250 };
pedido.cliente.razao = "Acme Ltda";
pedido.cliente.enderecos.Add(new Endereco { logradouro = "Rua A", numero = 10, cidade = "Recife", uf = "PE" });
pedido.cliente.contato.email = "compras@acme.example";
var endereco = pedido.cliente.enderecos[0];
Console.WriteLine($"Pedido {pedido.cod}: {pedido.cliente.razao}, {endereco.logradouro} {endereco.numero}, " +
    $"{endereco.cidade}-{endereco.uf}, {pedido.cliente.contato.email}, total {pedido.total}");
