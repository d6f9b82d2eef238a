/// <summary>
/// Classe que representa um TrajetoTarefa
/// </summary>
namespace DTO.TORRINIA
{
    /// <summary>
    /// Holds one route segment for a task as plain data; each property stores and returns its
    /// private field unchanged, and CodTarefa links to a task only by integer value.
    /// </summary>
    public class TrajetoTarefaDTO
    {
        private int _CodTrajeto;
        private int _CodTarefa;
        private string _LogradouroInicial;
        private string _LogradouroFinal;
        /// <summary>
        /// Km is a string, so callers must parse it before summing distances, and an unset Km is
        /// null rather than 0.
        /// </summary>
        private string _Km;
        /// <summary>
        /// The four coordinate fields are strings as well, and an unset one is null.
        /// </summary>
        private string _LatitudeLogIni;
        private string _LongitudeLogIni;
        private string _LatitudeLogFin;
        private string _LongitudeLogFin;

        public int CodTrajeto { get => _CodTrajeto; set => _CodTrajeto = value; }
        public int CodTarefa { get => _CodTarefa; set => _CodTarefa = value; }
        public string LogradouroInicial { get => _LogradouroInicial; set => _LogradouroInicial = value; }
        public string LogradouroFinal { get => _LogradouroFinal; set => _LogradouroFinal = value; }
        public string Km { get => _Km; set => _Km = value; }
        public string LatitudeLogIni { get => _LatitudeLogIni; set => _LatitudeLogIni = value; }
        public string LongitudeLogIni { get => _LongitudeLogIni; set => _LongitudeLogIni = value; }
        public string LatitudeLogFin { get => _LatitudeLogFin; set => _LatitudeLogFin = value; }
        public string LongitudeLogFin { get => _LongitudeLogFin; set => _LongitudeLogFin = value; }

    }
}
