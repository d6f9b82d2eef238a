/*
 * Holds one expense-type entry as plain data; each property reads or writes its private field with
 * no checks, and unset fields stay null, 0 or DateTime.MinValue.
 */
using System;

/// <summary>
/// Classe que representa um TipoDespesa
/// </summary>
namespace DTO.TORRINIA
{
    public class TipoDespesaDTO
    {
        private int _CodTipoDespesa;
        /// <summary>
        /// NomeDespesa has the same name and type as the property on ReembolsoDespesaDTO.
        /// </summary>
        private string _NomeDespesa;
        private int _FlagAtivoTipoDespesa;
        private DateTime _DtHrCadTipoDespesa;
        private int _CodEmpr;

        public int CodTipoDespesa { get => _CodTipoDespesa; set => _CodTipoDespesa = value; }
        public string NomeDespesa { get => _NomeDespesa; set => _NomeDespesa = value; }
        public int FlagAtivoTipoDespesa { get => _FlagAtivoTipoDespesa; set => _FlagAtivoTipoDespesa = value; }
        public DateTime DtHrCadTipoDespesa { get => _DtHrCadTipoDespesa; set => _DtHrCadTipoDespesa = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }

    }
}
