using System;
namespace Torrinia.DTO
{
    /// <summary>
    /// Classe para transferência de dados dos tipos da despesa
    /// </summary>
    public class TipoDespesaDTO
    {
        /// <summary>
        /// Expense category defined for each company; each expense line refers to one.
        /// </summary>
        public Int32 CodTipoDespesa { get; set; }

        public String NomeDespesa { get; set; }

        public Int32 FlagAtivoTipoDespesa { get; set; }

        public DateTime DtHrCadTipoDespesa { get; set; }

        public Int32 CodEmpr { get; set; }
    }
}
