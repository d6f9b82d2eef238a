/*
 * Mutable data carrier for one sales order header: ids, dates, money totals, tax values and a
 * nested ClienteDTO, all plain auto-properties with no computation, so totals are stored exactly
 * as assigned rather than derived from items.
 */
using System;
using ZenmeNix.DataBase.DTO;

namespace ZenmeNix.DTO
{
    public class PedidoVendaDTO
    {
        #region "Propriedades"
        public int                      CodPed              { get; set; }
        public int                      NumPed              { get; set; }
        public int                      CodCli              { get; set; }
        public int                      CodStatus           { get; set; }
        public int                      NumPedApp           { get; set; }
        public int                      CodCondPgto         { get; set; }
        public DateTime                 DtHrEntregaPed      { get; set; }
        public DateTime                 DtHrCadPed          { get; set; }
        public int                      CodFuncCadPed       { get; set; }
        public int                      CodVend1            { get; set; }
        /// <summary>
        /// An int, so a fractional percentage such as 2.5 can't be held here; the double fields
        /// beside it can.
        /// </summary>
        public int                      PercComisVend1      { get; set; }
        public double                   SubTotalPed         { get; set; }
        /// <summary>
        /// Not computed from SubTotalPed, ValorFrete and ValOutrasDesp; a SubTotalPed of 100 and a
        /// ValorFrete of 10 leave TotalPed at 0 unless it is set.
        /// </summary>
        public double                   TotalPed            { get; set; }
        public double                   ValorFrete          { get; set; }
        public double                   ValOutrasDesp       { get; set; }
        public int                      CodEmpr             { get; set; }
        public int                      CodTransp           { get; set; }
        public double                   TotalSt             { get; set; }
        public double                   PercIcmsSt          { get; set; }
        public double                   ValBaseIcmsSt       { get; set; }
        public DateTime                 DtHrAtualizaPed     { get; set; }
        public string                   ObsInterna          { get; set; }
        public int                      CodTes              { get; set; }
        /// <summary>
        /// Null unless assigned, and separate from CodCli, which nothing here keeps in step with
        /// Cliente.CodCli.
        /// </summary>
        public ClienteDTO               Cliente             { get; set; }
        public string                   Imei                { get; set; }
        #endregion
    }
}
