using System;
using System.Collections.Generic;

namespace Torrinia.DTO
{
    /// <summary>
    /// Reimbursement header for one task and client, with its expense lines in ListaDepesas.
    /// </summary>
    public class ReembolsoDTO
    {
        /// <summary>
        /// Codigo do reembolso
        /// </summary>
        public int CodReembolso { get; set; }

        public int CodTarefa { get; set; }

        public int CodCliente { get; set; }

        /// <summary>
        /// Valor de despesa de locomoção relativo a distancia da tarefa
        /// </summary>
        public Double Kilometragem { get; set; }

        /// <summary>
        /// 0 Rejeitado, 1 Aprovado, 2 Pendente 
        /// </summary>
        public int Situacao { get; set; }

        public DateTime DtHrCadReembolso { get; set; }

        public int CodFunc { get; set; }

        public int CodEmpr { get; set; }

        /// <summary>
        /// May be null when the lines were not loaded; check before summing.
        /// </summary>
        public List<ReembolsoDespesaDTO> ListaDepesas { get; set; }

        public ClienteDTO Cliente { get; set; }

        public FuncionarioDTO Funcionario { get; set; }

        /// <summary>
        /// Boolean here, but an integer on each expense line.
        /// </summary>
        public Boolean Pago { get; set; }

    }
}
