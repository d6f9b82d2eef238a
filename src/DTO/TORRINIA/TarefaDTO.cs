/*
 * Holds one task as plain data, including check-in and check-out times and coordinates. Each
 * property stores and returns its private field with no validation, so nothing here enforces that
 * DtHrCheckOut follows DtHrCheckIn or that Distancia matches the stored coordinates. Unassigned
 * DateTime fields equal DateTime.MinValue and unassigned doubles equal 0, so a task with no
 * check-in reads as coordinates 0, 0 rather than as missing.
 */
using System;

/// <summary>
/// Classe que representa uma tarefa
/// </summary>
namespace DTO.TORRINIA
{
    public class TarefaDTO
    {
        private int _CodTarefa;
        private string _DescricaoTarefa;
        private int _CodCli;
        private int _FlagFinalizadaTarefa;
        private DateTime _DtHrCadTarefa;
        /// <summary>
        /// DtHrCheckIn and DtHrCheckOut are non-nullable DateTime values, so a missing time can
        /// only be detected by comparing it with DateTime.MinValue.
        /// </summary>
        private DateTime _DtHrCheckIn;
        private DateTime _DtHrCheckOut;
        private string _Observacoes;
        private int _CodFunc;
        private int _CodEmpr;
        private string _DescricaoServico;
        /// <summary>
        /// Check-in and check-out coordinates are doubles here, while ClienteDTO and
        /// TrajetoTarefaDTO keep their coordinates as strings.
        /// </summary>
        private double _LatitudeCheckIn;
        private double _LongitudeCheckIn;
        private double _LatitudeCheckOut;
        private double _LongitudeCheckOut;
        private double _Distancia;

        public int CodTarefa { get => _CodTarefa; set => _CodTarefa = value; }
        public string DescricaoTarefa { get => _DescricaoTarefa; set => _DescricaoTarefa = value; }
        public int CodCli { get => _CodCli; set => _CodCli = value; }
        public int FlagFinalizadaTarefa { get => _FlagFinalizadaTarefa; set => _FlagFinalizadaTarefa = value; }
        public DateTime DtHrCadTarefa { get => _DtHrCadTarefa; set => _DtHrCadTarefa = value; }
        public DateTime DtHrCheckIn { get => _DtHrCheckIn; set => _DtHrCheckIn = value; }
        public DateTime DtHrCheckOut { get => _DtHrCheckOut; set => _DtHrCheckOut = value; }
        public string Observacoes { get => _Observacoes; set => _Observacoes = value; }
        public int CodFunc { get => _CodFunc; set => _CodFunc = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }
        public string DescricaoServico { get => _DescricaoServico; set => _DescricaoServico = value; }
        public double LatitudeCheckIn { get => _LatitudeCheckIn; set => _LatitudeCheckIn = value; }
        public double LongitudeCheckIn { get => _LongitudeCheckIn; set => _LongitudeCheckIn = value; }
        public double LatitudeCheckOut { get => _LatitudeCheckOut; set => _LatitudeCheckOut = value; }
        public double LongitudeCheckOut { get => _LongitudeCheckOut; set => _LongitudeCheckOut = value; }
        public double Distancia { get => _Distancia; set => _Distancia = value; }
    }
}
