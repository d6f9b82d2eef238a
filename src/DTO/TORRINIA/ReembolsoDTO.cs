/*
 * Holds one reimbursement record whose properties pass values straight to and from private fields,
 * linking by integer code to a task, a client, CodFunc and CodEmpr without checking that those
 * codes exist.
 */
using System;

/// <summary>
/// Classe que representa um Reembolso
/// </summary>
namespace DTO.TORRINIA
{
    public class ReembolsoDTO
    {
        private int _CodReembolso;
        private int _CodTarefa;
        private int _CodCliente;
        /// <summary>
        /// Kilometragem is a double, so fractional values are kept, and negative values are not
        /// rejected.
        /// </summary>
        private double _Kilometragem;
        private int _Situacao;
        private DateTime _DtHrCadReembolso;
        private int _CodFunc;
        private int _CodEmpr;

        public int CodReembolso { get => _CodReembolso; set => _CodReembolso = value; }
        public int CodTarefa { get => _CodTarefa; set => _CodTarefa = value; }
        public int CodCliente { get => _CodCliente; set => _CodCliente = value; }
        public double Kilometragem { get => _Kilometragem; set => _Kilometragem = value; }
        public int Situacao { get => _Situacao; set => _Situacao = value; }
        public DateTime DtHrCadReembolso { get => _DtHrCadReembolso; set => _DtHrCadReembolso = value; }
        public int CodFunc { get => _CodFunc; set => _CodFunc = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }

    }
}
