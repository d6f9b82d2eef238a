/*
 * Carries one location-history entry as plain data; each property just reads or writes its backing
 * field, and unset fields stay null, 0 or DateTime.MinValue.
 */
using System;

/// <summary>
/// Classe que representa um HistoricoLocalizacao
/// </summary>
namespace DTO.TORRINIA
{
    public class HistoricoLocalizacaoDTO
    {
        private int _CodHistorico;
        private string _Latitude;
        private string _Longitude;
        /// <summary>
        /// Bateria is held as a string, so no numeric range is enforced here and parsing is left to
        /// callers.
        /// </summary>
        private string _Bateria;
        private DateTime _DtHrHistorico;
        private int _CodEmpr;
        private int _CodUsu;

        public int CodHistorico { get => _CodHistorico; set => _CodHistorico = value; }
        public string Latitude { get => _Latitude; set => _Latitude = value; }
        public string Longitude { get => _Longitude; set => _Longitude = value; }
        public string Bateria { get => _Bateria; set => _Bateria = value; }
        public DateTime DtHrHistorico { get => _DtHrHistorico; set => _DtHrHistorico = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }
        public int CodUsu { get => _CodUsu; set => _CodUsu = value; }

    }
}
