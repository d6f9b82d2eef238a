using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// Login account, also carrying the latest position, battery and route start and end.
    /// </summary>
    public class UsuarioDTO
    {
        public int CodUsu { get; set; }

        public PerfilDTO Perfil { get; set; }

        public string LoginUsu { get; set; }

        /// <summary>
        /// Password as it is stored and passed between layers.
        /// </summary>
        public string SenhaUsu { get; set; }

        public DateTime DtInclusaoUsu { get; set; }

        /// <summary>
        /// Integer active flag; login checks should test it.
        /// </summary>
        public int FlagAtivoUsu { get; set; }

        public int CodEmpr { get; set; }

        /// <summary>
        /// Latitude do endereço da última tarefa do funcionário
        /// </summary>
        public String LatitudeEnd { get; set; }

        /// <summary>
        /// Longitude do endereço da última tarefa do funcionário
        /// </summary>
        public String LongitudeEnd { get; set; }

        /// <summary>
        /// Porcentagem de bateria do celular do funcionário
        /// </summary>
        public Double PorcentagemBateria { get; set; }

        /// <summary>
        /// Time of the last position or battery update.
        /// </summary>
        public DateTime DtHrUltimaAtualizacao { get; set; }

        /// <summary>
        /// Nova propriedade que armazena o logradouro de inicio
        /// </summary>
        public String LogradouroIni { get; set; }

        /// <summary>
        /// Nova propriedade que armazena o endereço de Finalização
        /// </summary>
        public String LogradouroFim { get; set; }

        /// <summary>
        /// Nova Latitude de Inicio
        /// </summary>
        public String LatitudeLogIni { get; set; }

        /// <summary>
        /// Nova Longitude de Inicio
        /// </summary>
        public String LongitudeLogIni { get; set; }

        /// <summary>
        /// Nova Latitude Fim
        /// </summary>
        public String LatitudeLogFim { get; set; }

        /// <summary>
        /// Nova Longitude Fim
        /// </summary>
        public String LongitudeLogFim { get; set; }

        /// <summary>
        /// Employee name copied in for display, so it is not reloaded from FuncionarioDTO.
        /// </summary>
        public String NomeFuncionario { get; set; }
    }
}
