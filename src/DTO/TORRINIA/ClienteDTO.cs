/*
 * Holds one client record as plain data. Each private backing field is exposed through a get/set
 * property that stores and returns the value unchanged, with no validation, conversion or events,
 * so callers may fill or read fields in any order. Fields that are never assigned keep their
 * defaults: null for strings, 0 for ints and DateTime.MinValue for DtHrCadCli.
 */
using System;

/// <summary>
/// Classe que representa um Cliente
/// </summary>
namespace DTO.TORRINIA
{
    public class ClienteDTO
    {
        private int _CodCli;
        private string _RazaoCli;
        private string _NReduzCli;
        private string _IeCli;
        private string _CgcCpfCli;
        private string _Tel1Cli;
        /// <summary>
        /// Cep, NumEnd and the other address parts are strings, so leading zeros or letters are
        /// kept exactly as given and no format is checked.
        /// </summary>
        private string _Cep;
        private string _LogrEnd;
        private string _NumEnd;
        private DateTime _DtHrCadCli;
        private string _BairroEnd;
        private string _CidadeEnd;
        private string _CodUf;
        private string _ComplEnd;
        /// <summary>
        /// FlagAtivoCli is an int rather than a bool, so values other than 0 and 1 are accepted,
        /// and this class gives no meaning to any value.
        /// </summary>
        private int _FlagAtivoCli;
        private int _CodEmpr;
        /// <summary>
        /// LatitudeEnd and LongitudeEnd are strings, unlike the double check-in coordinates in
        /// TarefaDTO, so callers must parse them before doing arithmetic.
        /// </summary>
        private string _LatitudeEnd;
        private string _LongitudeEnd;

        public int CodCli { get => _CodCli; set => _CodCli = value; }
        public string RazaoCli { get => _RazaoCli; set => _RazaoCli = value; }
        public string NReduzCli { get => _NReduzCli; set => _NReduzCli = value; }
        public string IeCli { get => _IeCli; set => _IeCli = value; }
        public string CgcCpfCli { get => _CgcCpfCli; set => _CgcCpfCli = value; }
        public string Tel1Cli { get => _Tel1Cli; set => _Tel1Cli = value; }
        public string Cep { get => _Cep; set => _Cep = value; }
        public string LogrEnd { get => _LogrEnd; set => _LogrEnd = value; }
        public string NumEnd { get => _NumEnd; set => _NumEnd = value; }
        public DateTime DtHrCadCli { get => _DtHrCadCli; set => _DtHrCadCli = value; }
        public string BairroEnd { get => _BairroEnd; set => _BairroEnd = value; }
        public string CidadeEnd { get => _CidadeEnd; set => _CidadeEnd = value; }
        public string CodUf { get => _CodUf; set => _CodUf = value; }
        public string ComplEnd { get => _ComplEnd; set => _ComplEnd = value; }
        public int FlagAtivoCli { get => _FlagAtivoCli; set => _FlagAtivoCli = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }
        public string LatitudeEnd { get => _LatitudeEnd; set => _LatitudeEnd = value; }
        public string LongitudeEnd { get => _LongitudeEnd; set => _LongitudeEnd = value; }

    }
}
