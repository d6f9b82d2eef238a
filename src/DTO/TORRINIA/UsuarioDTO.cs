/*
 * Holds one user account as plain data. Each property stores and returns its private field with no
 * validation or transformation, so values come back exactly as callers set them. Unset strings are
 * null, ints and doubles are 0, and DateTime fields are DateTime.MinValue.
 */
using System;

/// <summary>
/// Classe que representa um Usuario
/// </summary>
namespace DTO.TORRINIA
{
    public class UsuarioDTO
    {
        private int _CodFunc;
        private int _CodUsu;
        private string _LoginUsu;
        /// <summary>
        /// SenhaUsu is a plain string property; this class does not hash, mask or clear it, so the
        /// value stays in memory as assigned.
        /// </summary>
        private string _SenhaUsu;
        private int _CodPerfil;
        private DateTime _DtHrInclusaoUsu;
        /// <summary>
        /// FlagTrocarSenhaUsu and FlagAtivoUsu are ints, so values other than 0 and 1 are accepted.
        /// </summary>
        private int _FlagTrocarSenhaUsu;
        private int _FlagAtivoUsu;
        private DateTime _DtHrUltimoAcesso;
        private int _CodEmpr;
        private string _LatidudeLogIni;
        private string _LatidudeLogFim;
        private string _LogitudeLogIni;
        private string _LogitudeLogFim;
        /// <summary>
        /// PrecoPadraoKm is a double that defaults to 0, and no range is enforced.
        /// </summary>
        private double _PrecoPadraoKm;

        public int CodFunc { get => _CodFunc; set => _CodFunc = value; }
        public int CodUsu { get => _CodUsu; set => _CodUsu = value; }
        public string LoginUsu { get => _LoginUsu; set => _LoginUsu = value; }
        public string SenhaUsu { get => _SenhaUsu; set => _SenhaUsu = value; }
        public int CodPerfil { get => _CodPerfil; set => _CodPerfil = value; }
        public DateTime DtHrInclusaoUsu { get => _DtHrInclusaoUsu; set => _DtHrInclusaoUsu = value; }
        public int FlagTrocarSenhaUsu { get => _FlagTrocarSenhaUsu; set => _FlagTrocarSenhaUsu = value; }
        public int FlagAtivoUsu { get => _FlagAtivoUsu; set => _FlagAtivoUsu = value; }
        public DateTime DtHrUltimoAcesso { get => _DtHrUltimoAcesso; set => _DtHrUltimoAcesso = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }
        public string LatidudeLogIni { get => _LatidudeLogIni; set => _LatidudeLogIni = value; }
        public string LatidudeLogFim { get => _LatidudeLogFim; set => _LatidudeLogFim = value; }
        public string LogitudeLogIni { get => _LogitudeLogIni; set => _LogitudeLogIni = value; }
        public string LogitudeLogFim { get => _LogitudeLogFim; set => _LogitudeLogFim = value; }
        public double PrecoPadraoKm { get => _PrecoPadraoKm; set => _PrecoPadraoKm = value; }
    }
}
