using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// One position sample of an employee, with address and battery as reported.
    /// </summary>
    public class HistoricoTrajetoDTO
    {
        /// <summary>
        /// Latitude do endereço da Tarefa
        /// </summary>
        public String Latitude { get; set; }

        /// <summary>
        /// Longitude do endereço da Tarefa
        /// </summary>
        public String Longitude { get; set; }

        /// <summary>
        /// Última data em que o funcionario postou a localização.
        /// </summary>
        public DateTime DtHrHistorico { get; set; }

        public int CodEmpr { get; set; }

        public int CodUsu { get; set; }

        public string Endereco { get; set; }

        public string NomeFunc { get; set; }

        /// <summary>
        /// Battery level as text, unlike the numeric PorcentagemBateria on UsuarioDTO.
        /// </summary>
        public string Bateria { get; set; }

        public int CodFunc { get; set; }
    }
}
