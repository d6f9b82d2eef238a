using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// Classe com a descrição dos motivos para a tarefa não ser executada, ex: O cliente não pôde me atender devido a uma obra na casa!
    /// </summary>
    public class TarefaMotivoDTO
    {
        /// <summary>
        /// Company key is named CodEmp here, not CodEmpr as in the other records.
        /// </summary>
        public int CodTarefaMotivo { get; set; }

        public int CodEmp { get; set; }

        public string Descricao { get; set; }

        /// <summary>
        /// Active flag as an integer.
        /// </summary>
        public int Ativo { get; set; }

        public DateTime DtCreate { get; set; }

        public DateTime DtUpdate { get; set; }
    }
}
