/*
 * Holds one order line keyed by CodPed and CodProd, with quantity, price, totals, an Imei string
 * and an update timestamp.
 */
using System;

namespace ZenmeNix.DTO
{
    public class PedidoVendaItemDTO
    {
        #region "Propriedades"
        public int          CodProd             { get; set; }
        public int          CodPed              { get; set; }
        public int          CodAlmSaida         { get; set; }
        public double       Qtditem             { get; set; }
        public double       PrecoItem           { get; set; }
        /// <summary>
        /// Not derived: with Qtditem 2 and PrecoItem 5, SubTotalItem stays 0 until assigned.
        /// </summary>
        public double       SubTotalItem        { get; set; }
        public double       TotalItem           { get; set; }
        public int          CodTes              { get; set; }
        public string       Imei                { get; set; }
        public int          CodVend1            { get; set; }
        public DateTime     DtHrAtualizaItem    { get; set; }
        #endregion

    }

}
