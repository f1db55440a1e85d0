/*
 * Picks the command set for a unit from its ProductModel: both DFS models share
 * DFSSeriesClientCommand, and any other model throws ArgumentException.
 */
using System;

namespace BRIVIRIO.IO
{
    public static class BRIVIRIOClientCommandFactory
    {
        public static BRIVIRIOClientCommand Create(ProductModelUnit unit, BRIVIRIOClient client)
        {
            var model = unit.ProductModel;

            switch (model)
            {
                case ProductModel.DFS_INBUILT:
                case ProductModel.DFS_01UHD:
                    return new DFSSeriesClientCommand(unit, client);

                default:
                    throw new ArgumentException();
            }
        }
    }
}
