using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// Report filter spanning DataInicial to DataFinal.
    /// </summary>
    public class RelatorioDTO
    {
        public DateTime DataInicial { get; set; }

        public DateTime DataFinal { get; set; }

        /// <summary>
        /// May be null; only Cliente and Tarefa are documented as needing a value.
        /// </summary>
        public FuncionarioDTO Funcionario { get; set; }
        public int CodEmpr { get; set; }

        /// <summary>
        /// Instancia da classe cliente, garanta que não será Null.
        /// </summary>
        public ClienteDTO Cliente { get; set; }

        /// <summary>
        /// Instancia da classe Tarefa, garanta que não será Null
        /// </summary>
        public TarefaDTO Tarefa { get; set; }
    }
}
