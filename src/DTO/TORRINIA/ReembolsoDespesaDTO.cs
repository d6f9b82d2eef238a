/*
 * Represents one expense line as plain data: properties store and return private fields without
 * checks, and unset fields remain null, 0 or DateTime.MinValue.
 */
using System;

/// <summary>
/// Classe que representa um ReembolsoDespesa
/// </summary>
namespace DTO.TORRINIA
{
    public class ReembolsoDespesaDTO
    {
        private int _CodReembolsoDespesa;
        private int _CodDespesa;
        private DateTime _DtHrCadReembolsoDespesa;
        private int _CodEmpr;
        private int _CodFunc;
        /// <summary>
        /// ValorDespesa is a double, so an amount such as 0.1 + 0.2 is a binary approximation; any
        /// rounding for display or totals is left to callers.
        /// </summary>
        private double _ValorDespesa;
        private string _Observacao;
        /// <summary>
        /// FlagAutorizado is an int, so it can hold values other than 0 and 1.
        /// </summary>
        private int _FlagAutorizado;
        private string _NomeDespesa;

        public int CodReembolsoDespesa { get => _CodReembolsoDespesa; set => _CodReembolsoDespesa = value; }
        public int CodDespesa { get => _CodDespesa; set => _CodDespesa = value; }
        public DateTime DtHrCadReembolsoDespesa { get => _DtHrCadReembolsoDespesa; set => _DtHrCadReembolsoDespesa = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }
        public int CodFunc { get => _CodFunc; set => _CodFunc = value; }
        public double ValorDespesa { get => _ValorDespesa; set => _ValorDespesa = value; }
        public string Observacao { get => _Observacao; set => _Observacao = value; }
        public int FlagAutorizado { get => _FlagAutorizado; set => _FlagAutorizado = value; }

        /// <summary>
        /// NomeDespesa is separated from the other properties but works the same way; a property
        /// with the same name and type exists on TipoDespesaDTO.
        /// </summary>
        public string NomeDespesa { get => _NomeDespesa; set => _NomeDespesa = value; }
    }
}
