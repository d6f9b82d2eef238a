using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// Task assigned to one employee for one client.
    /// </summary>
    public class TarefaDTO
    {
        /// <summary>
        /// Codigo da Tarefa
        /// </summary>
        public int CodTarefa { get; set; }

        /// <summary>
        /// Descrição da Tarefa
        /// </summary>
        public string DescricaoTarefa { get; set; }

        /// <summary>
        /// Código do Cliente da Tarefa
        /// </summary>
        public int CodCli { get; set; }

        /// <summary>
        /// Nome do Cliente da Tarefa
        /// </summary>
        public string NReduzCli { get; set; }

        /// <summary>
        /// Indica se a Tarefa está finalizada ou não, true = finalizada, false = aberta (tarefaCadastrada - tarefaAtiva).
        /// </summary>
        public int FlagFinalizadaTarefa { get; set; }

        /// <summary>
        /// Data de quando a tarefa foi cadastrada no BD (pode-se ter benificio com o fuso horário).
        /// </summary>
        public DateTime DtHrCadTarefa { get; set; }

        /// <summary>
        /// Data de quando o funcionario fez o checkin na tarefa, o mobile manda.
        /// </summary>
        public DateTime DtHrCheckIn { get; set; }

        /// <summary>
        /// Data de quando o funcionario fez o checkout da tarefa, o mobile manda.
        /// </summary>
        public DateTime DtHrCheckOut { get; set; }

        /// <summary>
        /// Descrição do serviço da tarefa.
        /// </summary>
        public string DescricaoServico { get; set; }

        /// <summary>
        /// Código do funcionário que está realizando a tarefa.
        /// </summary>
        public int CodFunc { get; set; }

        /// <summary>
        /// Observações do Atendente para o funcionaário
        /// </summary>
        public String Observacoes { get; set; }
        /// <summary>
        /// StatusTarefa is kept separately from the finished flag, so both may need updating
        /// together.
        /// </summary>
        public int CodEmpr { get; set; }

        public int StatusTarefa { get; set; }

        /// <summary>
        /// Nullable: it is set only when a reason explains why the task was not done.
        /// </summary>
        public int? CodTarefaMotivo { get; set; }
    }
}
