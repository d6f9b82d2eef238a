/*
 * Maps raw integer detector readings to display values using formula configs. Each config covers a
 * FromValue–ToValue range of raw readings. A Formula config holds an arithmetic expression in
 * which "f" stands for the reading, and the expression is evaluated through a single shared
 * DataTable. Label and Icon configs simply return their stored text. The same evaluator checks
 * formulas before they are saved and derives chart axis bounds from the values at each range's
 * ends.
 */
using ClassHelper;
using DatabaseEntity.dbKSP3;
using DTO.Enums;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace DTO.ModelHelpers
{
    public class DetectorFormulaHelper
    {
        /// <summary>
        /// Returns the first config whose inclusive range contains the value. A null value makes
        /// both lifted comparisons false, so the result is null.
        /// </summary>
        public static DetectorFormulaConfigEntity GetFormula(List<DetectorFormulaConfigEntity> formulas, double? intValue)
        {
            if (formulas == null)
                return null;

            return formulas.FirstOrDefault(q => q.FromValue <= intValue && intValue <= q.ToValue);
        }

        /// <summary>
        /// Returns false, leaving both outputs null, when the text is null, is not an integer, or
        /// there is no formula. Only the missing-formula case is logged.
        /// </summary>
        public static bool ApplyValue(string valueString, DetectorFormulaConfigEntity formula, out double? value, out string rawValue)
        {
            value = null;
            rawValue = null;

            if (valueString == null)
                return false;
            int intValue;
            if (!int.TryParse(valueString, out intValue))
            {
                return false;
            }

            if (formula == null)
            {
                LogHelper.Log("Not found formula");
                return false;
            }

            // A config with no FormulaType is treated as a Label.
            var formulaType = formula.FormulaType.HasValue ? ConvertHelper.CastTo(formula.FormulaType.Value, EnumFormulaType.Formula) : EnumFormulaType.Label;
            switch (formulaType)
            {
                case EnumFormulaType.Formula:
                    // Every "f" in the expression is replaced by the reading's digits. For
                    // example, "f*2" with "21" evaluates "21*2" and gives 42.
                    value = CaculateByFomula(formula.FormulaOfValue, new string[,] { { "f", intValue.ToString() } });
                    rawValue = TextFormatHelper.FormatNumber(value, "#,0.00");
                    return true;
                case EnumFormulaType.Label:
                case EnumFormulaType.Icon:
                    rawValue = formula.FormulaOfValue;
                    return true;
                default:
                    LogHelper.Log($"NotSupportedException formulas formulaType={formulaType}");
                    return false;
            }
        }

        /// <summary>
        /// Shared by every caller of CaculateByFomula; it is used only as an expression evaluator.
        /// </summary>
        public static DataTable dataTableCaculateByFomula = new DataTable();

        /// <summary>
        /// CaculateByFomula("5x^2+3x+5", new string[,] { { "x", "5" } });
        /// </summary>
        /// <param name="formulaWithVariable"></param>
        /// <param name="variableWithValues"></param>
        /// <returns></returns>
        public static double CaculateByFomula(string formulaWithVariable, string[,] variableWithValues)
        {
            string formula = formulaWithVariable;
            for (int i = 0; i < variableWithValues.GetLength(0); i++)
            {
                string variable = variableWithValues[i, 0];
                string value = variableWithValues[i, 1];
                // Substitution is plain text replacement, done in array order, so an earlier
                // variable's value can be rewritten by a later one.
                formula = formula.Replace(variable, value);
            }
            // DataTable.Compute throws on expressions it cannot parse or evaluate;
            // ValidateFormulas depends on that exception.
            return Convert.ToDouble(dataTableCaculateByFomula.Compute(formula, null));
        }

        public static bool ValidateFormulas(List<DetectorFormulaConfigEntity> formulas, out string messageError)
        {
            // Only Formula-typed entries are tested, each by a trial evaluation at its FromValue;
            // any exception marks the entry invalid.
            var error = formulas.Where(q => q.FormulaType.HasValue && ConvertHelper.CastTo(q.FormulaType.Value, EnumFormulaType.Formula) == EnumFormulaType.Formula).Where(q =>
            {
                try
                {
                    CaculateByFomula(q.FormulaOfValue, new string[,] { { "f", q.FromValue.ToString() } });
                    return false;
                }
                catch (Exception)
                {
                    return true;
                }
            });

            messageError = null;
            // The error query is deferred, so the trial evaluations run again when the message is
            // built.
            if (error.Any())
            {
                // Lists each failing entry on its own line as "[from-to]: expression", after a
                // Vietnamese heading.
                messageError = "Công thức không hợp lệ: \n" + string.Join("\n", error.Select(q => $"[{q.FromValue}-{q.ToValue}]: {q.FormulaOfValue}"));
                return false;
            }

            return true;
        }

        public static string GetMinMaxString(double? min, double? max)
        {
            var minMax = GetMinMax(min, max);

            return $"{minMax[0]} : {minMax[1]}";
        }

        /// <summary>
        /// Missing bounds default to 0 and 10. Min is floored and max is ceiled to hundredths, so
        /// the range only widens: 1.234 becomes 1.23 and 5.671 becomes 5.68.
        /// </summary>
        public static double[] GetMinMax(double? min, double? max)
        {
            min = min ?? 0;
            min = Math.Floor(min.Value * 100) / 100;

            max = max ?? 10;
            max = Math.Ceiling(max.Value * 100) / 100;

            return new double[] { min.Value, max.Value };
        }

        /// <summary>
        /// Parses "min : max" text. A part that is missing or unparsable falls back to the
        /// GetMinMax defaults, so "1.5 : abc" gives [1.5, 10].
        /// </summary>
        public static double[] GetMinMaxChart(string minMaxString)
        {
            double? min = null;
            double? max = null;
            var split = minMaxString.Split(':');
            double minTemp;
            string minText = split.Length > 0 ? split[0].Trim() : "0";
            if (double.TryParse(minText, out minTemp))
                min = minTemp;

            double maxTemp;
            string maxText = split.Length > 1 ? split[1].Trim() : "10";
            if (double.TryParse(maxText, out maxTemp))
                max = maxTemp;

            return GetMinMax(min, max);
        }

        /// <summary>
        /// Evaluates each Formula entry with Default chart type at both ends of its range. Pooling
        /// all results before taking Min and Max also covers decreasing formulas.
        /// </summary>
        public static double[] GetMinMaxNormalChart(List<DetectorFormulaConfigEntity> formulas)
        {
            var listMinMax = formulas.Where(f => f.FormulaType.HasValue && ConvertHelper.CastTo(f.FormulaType.Value, EnumFormulaType.Formula) == EnumFormulaType.Formula &&
                                f.ChartType.HasValue && ConvertHelper.CastTo(f.ChartType.Value, EnumChartType.Default) == EnumChartType.Default)
                                .Select(f => new double[]
                                        {
                                            CaculateByFomula(f.FormulaOfValue, new[,] { { "f", f.FromValue.ToString() } }),
                                            CaculateByFomula(f.FormulaOfValue, new[,] { { "f", f.ToValue.ToString() } })
                                        }).ToList();

            var listValueMinMax = listMinMax.SelectMany(q => q).ToList();

            // With no qualifying entries the bounds are [0, 10].
            return CheckingObjectHelper.HasItem(listValueMinMax) ? GetMinMax(listValueMinMax.Min(), listValueMinMax.Max()) : GetMinMax(null, null);
        }
        /// <summary>
        /// Same as GetMinMaxNormalChart, but only entries whose chart type is RightToLeft are used.
        /// </summary>
        public static double[] GetMinMaxHightChart(List<DetectorFormulaConfigEntity> formulas)
        {
            var listMinMax = formulas.Where(f => f.FormulaType.HasValue && ConvertHelper.CastTo(f.FormulaType.Value, EnumFormulaType.Formula) == EnumFormulaType.Formula &&
                                f.ChartType.HasValue && ConvertHelper.CastTo(f.ChartType.Value, EnumChartType.Default) == EnumChartType.RightToLeft)
                                .Select(f => new double[]
                                        {
                                            CaculateByFomula(f.FormulaOfValue, new[,] { { "f", f.FromValue.ToString() } }),
                                            CaculateByFomula(f.FormulaOfValue, new[,] { { "f", f.ToValue.ToString() } })
                                        }).ToList();

            var listValueMinMax = listMinMax.SelectMany(q => q).ToList();

            return CheckingObjectHelper.HasItem(listValueMinMax) ? GetMinMax(listValueMinMax.Min(), listValueMinMax.Max()) : GetMinMax(null, null);
        }

        /// <summary>
        /// Works on raw From/To readings rather than computed values. Min and Max skip nulls, and
        /// an empty list yields [null, null].
        /// </summary>
        public static int?[] GetMinMaxValue(List<DetectorFormulaConfigEntity> formulas)
        {
            var listMinMax = formulas.Where(f => f.FormulaType.HasValue && ConvertHelper.CastTo(f.FormulaType.Value, EnumFormulaType.Formula) == EnumFormulaType.Formula)
                                .Select(f => new int?[]
                                        {
                                            f.FromValue,
                                            f.ToValue
                                        }).ToList();

            var listValueMinMax = listMinMax.SelectMany(q => q).ToList();

            return CheckingObjectHelper.HasItem(listValueMinMax) ? new[] { listValueMinMax.Min(), listValueMinMax.Max() } : new int?[2];
        }
    }
}
