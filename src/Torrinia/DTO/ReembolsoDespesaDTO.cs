using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// One expense line inside a reimbursement, linked through CodReembolso.
    /// </summary>
    public class ReembolsoDespesaDTO
    {
        /// <summary>
        /// Código da tabela reembolsodespesa
        /// </summary>
        public int CodReembolsoDespesa { get; set; }

        public int CodReembolso { get; set; }

        public int CodDespesa { get; set; }

        public DateTime DtHrCadReembolsoDespesa { get; set; }

        public Double ValorDespesa { get; set; }

        public TipoDespesaDTO TipoDespesa { get; set; }

        public int CodEmpr { get; set; }

        public string Observacao { get; set; }

        public FuncionarioDTO Funcionario { get; set; }

        /// <summary>
        /// Indica se o despesa foi autorizada ou não. (0 = Rejeitado; 1 = Aprovado; 2 = Pendente)
        /// </summary>
        public int FlagAutorizado { get; set; }

        /// <summary>
        /// Kilometres driven for this line, for mileage expenses.
        /// </summary>
        public double QtdKm { get; set; }

        /// <summary>
        /// Free-text record of the actions taken on this expense.
        /// </summary>
        public string LogAcoes { get; set; }

        /// <summary>
        /// Paid is an integer here but a Boolean on ReembolsoDTO; convert when moving between them.
        /// </summary>
        public int Pago { get; set; }
    }
}
